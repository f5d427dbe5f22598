<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCreateCompany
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.txtMobile = New System.Windows.Forms.TextBox()
        Me.fraTemp = New System.Windows.Forms.Panel()
        Me.lblCount = New System.Windows.Forms.Label()
        Me.lblDataPath = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtPath = New System.Windows.Forms.TextBox()
        Me.txtCompanyID = New System.Windows.Forms.TextBox()
        Me.lblHeader = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lblFincialHeader = New System.Windows.Forms.Label()
        Me.lblSuperHeader = New System.Windows.Forms.Label()
        Me.lblSoftwareDetail = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.lblCoPassword = New System.Windows.Forms.Label()
        Me.lblCoUserName = New System.Windows.Forms.Label()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.cmdAdd = New System.Windows.Forms.Button()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.txtUserName = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.lblCoPartnerCode = New System.Windows.Forms.Label()
        Me.lblCoEnginerPhone = New System.Windows.Forms.Label()
        Me.lblCoEnginerName = New System.Windows.Forms.Label()
        Me.txtPartnerCode = New System.Windows.Forms.TextBox()
        Me.txtInstalledByMobile = New System.Windows.Forms.TextBox()
        Me.txtInstalledBy = New System.Windows.Forms.TextBox()
        Me.lblCoFinTo = New System.Windows.Forms.Label()
        Me.lblCoFinFrom = New System.Windows.Forms.Label()
        Me.dtpEndDate = New System.Windows.Forms.DateTimePicker()
        Me.dtpStartDate = New System.Windows.Forms.DateTimePicker()
        Me.lblCoTaxNo = New System.Windows.Forms.Label()
        Me.txtGSTNo = New System.Windows.Forms.TextBox()
        Me.lblCoTaxSystem = New System.Windows.Forms.Label()
        Me.cboTaxSystem = New System.Windows.Forms.ComboBox()
        Me.lblCoWebsite = New System.Windows.Forms.Label()
        Me.lblCoEmail = New System.Windows.Forms.Label()
        Me.lblCoPhone = New System.Windows.Forms.Label()
        Me.lblCoMobile = New System.Windows.Forms.Label()
        Me.lblCoArea = New System.Windows.Forms.Label()
        Me.lblCoDist = New System.Windows.Forms.Label()
        Me.lblCoStateCode = New System.Windows.Forms.Label()
        Me.lblCoState = New System.Windows.Forms.Label()
        Me.lblCoCountry = New System.Windows.Forms.Label()
        Me.lblCoPinCode = New System.Windows.Forms.Label()
        Me.lblCoCity = New System.Windows.Forms.Label()
        Me.lblCoAddress2 = New System.Windows.Forms.Label()
        Me.lblCoAddress = New System.Windows.Forms.Label()
        Me.txtWebsite = New System.Windows.Forms.TextBox()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.txtPhone = New System.Windows.Forms.TextBox()
        Me.txtArea = New System.Windows.Forms.TextBox()
        Me.cboDistt = New System.Windows.Forms.ComboBox()
        Me.txtSubName = New System.Windows.Forms.TextBox()
        Me.cboState = New System.Windows.Forms.ComboBox()
        Me.cboCountry = New System.Windows.Forms.ComboBox()
        Me.txtPinCode = New System.Windows.Forms.TextBox()
        Me.txtCity = New System.Windows.Forms.TextBox()
        Me.txtAddress2 = New System.Windows.Forms.TextBox()
        Me.txtAddress = New System.Windows.Forms.TextBox()
        Me.txtCompanyName = New System.Windows.Forms.TextBox()
        Me.lblCoName = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.fraTemp.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.txtMobile)
        Me.Panel1.Controls.Add(Me.fraTemp)
        Me.Panel1.Controls.Add(Me.lblDataPath)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.lblHeader)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.lblCoTaxNo)
        Me.Panel1.Controls.Add(Me.txtGSTNo)
        Me.Panel1.Controls.Add(Me.lblCoTaxSystem)
        Me.Panel1.Controls.Add(Me.cboTaxSystem)
        Me.Panel1.Controls.Add(Me.lblCoWebsite)
        Me.Panel1.Controls.Add(Me.lblCoEmail)
        Me.Panel1.Controls.Add(Me.lblCoPhone)
        Me.Panel1.Controls.Add(Me.lblCoMobile)
        Me.Panel1.Controls.Add(Me.lblCoArea)
        Me.Panel1.Controls.Add(Me.lblCoDist)
        Me.Panel1.Controls.Add(Me.lblCoStateCode)
        Me.Panel1.Controls.Add(Me.lblCoState)
        Me.Panel1.Controls.Add(Me.lblCoCountry)
        Me.Panel1.Controls.Add(Me.lblCoPinCode)
        Me.Panel1.Controls.Add(Me.lblCoCity)
        Me.Panel1.Controls.Add(Me.lblCoAddress2)
        Me.Panel1.Controls.Add(Me.lblCoAddress)
        Me.Panel1.Controls.Add(Me.txtWebsite)
        Me.Panel1.Controls.Add(Me.txtEmail)
        Me.Panel1.Controls.Add(Me.txtPhone)
        Me.Panel1.Controls.Add(Me.txtArea)
        Me.Panel1.Controls.Add(Me.cboDistt)
        Me.Panel1.Controls.Add(Me.txtSubName)
        Me.Panel1.Controls.Add(Me.cboState)
        Me.Panel1.Controls.Add(Me.cboCountry)
        Me.Panel1.Controls.Add(Me.txtPinCode)
        Me.Panel1.Controls.Add(Me.txtCity)
        Me.Panel1.Controls.Add(Me.txtAddress2)
        Me.Panel1.Controls.Add(Me.txtAddress)
        Me.Panel1.Controls.Add(Me.txtCompanyName)
        Me.Panel1.Controls.Add(Me.lblCoName)
        Me.Panel1.Location = New System.Drawing.Point(14, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1014, 626)
        Me.Panel1.TabIndex = 0
        '
        'txtMobile
        '
        Me.txtMobile.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMobile.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMobile.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMobile.Location = New System.Drawing.Point(126, 389)
        Me.txtMobile.Name = "txtMobile"
        Me.txtMobile.Size = New System.Drawing.Size(450, 27)
        Me.txtMobile.TabIndex = 10
        '
        'fraTemp
        '
        Me.fraTemp.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.fraTemp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraTemp.Controls.Add(Me.lblCount)
        Me.fraTemp.Location = New System.Drawing.Point(126, 413)
        Me.fraTemp.Name = "fraTemp"
        Me.fraTemp.Size = New System.Drawing.Size(450, 19)
        Me.fraTemp.TabIndex = 60
        Me.fraTemp.Visible = False
        '
        'lblCount
        '
        Me.lblCount.AutoSize = True
        Me.lblCount.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCount.Location = New System.Drawing.Point(3, 3)
        Me.lblCount.Name = "lblCount"
        Me.lblCount.Size = New System.Drawing.Size(41, 14)
        Me.lblCount.TabIndex = 49
        Me.lblCount.Text = "Mobile"
        Me.lblCount.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblDataPath
        '
        Me.lblDataPath.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDataPath.AutoSize = True
        Me.lblDataPath.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataPath.Location = New System.Drawing.Point(651, 16)
        Me.lblDataPath.Name = "lblDataPath"
        Me.lblDataPath.Size = New System.Drawing.Size(0, 18)
        Me.lblDataPath.TabIndex = 59
        Me.lblDataPath.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtPath)
        Me.GroupBox1.Controls.Add(Me.txtCompanyID)
        Me.GroupBox1.Location = New System.Drawing.Point(365, 98)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(143, 61)
        Me.GroupBox1.TabIndex = 58
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "GroupBox1"
        Me.GroupBox1.Visible = False
        '
        'txtPath
        '
        Me.txtPath.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPath.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPath.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPath.Location = New System.Drawing.Point(6, 70)
        Me.txtPath.Name = "txtPath"
        Me.txtPath.Size = New System.Drawing.Size(43, 27)
        Me.txtPath.TabIndex = 6
        '
        'txtCompanyID
        '
        Me.txtCompanyID.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCompanyID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCompanyID.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCompanyID.Location = New System.Drawing.Point(50, 37)
        Me.txtCompanyID.Name = "txtCompanyID"
        Me.txtCompanyID.Size = New System.Drawing.Size(43, 27)
        Me.txtCompanyID.TabIndex = 5
        '
        'lblHeader
        '
        Me.lblHeader.Font = New System.Drawing.Font("Cambria", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader.ForeColor = System.Drawing.Color.DarkBlue
        Me.lblHeader.Location = New System.Drawing.Point(11, 7)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(236, 82)
        Me.lblHeader.TabIndex = 57
        Me.lblHeader.Text = "Create a New Company"
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.Controls.Add(Me.lblFincialHeader)
        Me.Panel2.Controls.Add(Me.lblSuperHeader)
        Me.Panel2.Controls.Add(Me.lblSoftwareDetail)
        Me.Panel2.Controls.Add(Me.Label25)
        Me.Panel2.Controls.Add(Me.lblCoPassword)
        Me.Panel2.Controls.Add(Me.lblCoUserName)
        Me.Panel2.Controls.Add(Me.cmdClose)
        Me.Panel2.Controls.Add(Me.cmdAdd)
        Me.Panel2.Controls.Add(Me.txtPassword)
        Me.Panel2.Controls.Add(Me.txtUserName)
        Me.Panel2.Controls.Add(Me.Label21)
        Me.Panel2.Controls.Add(Me.lblCoPartnerCode)
        Me.Panel2.Controls.Add(Me.lblCoEnginerPhone)
        Me.Panel2.Controls.Add(Me.lblCoEnginerName)
        Me.Panel2.Controls.Add(Me.txtPartnerCode)
        Me.Panel2.Controls.Add(Me.txtInstalledByMobile)
        Me.Panel2.Controls.Add(Me.txtInstalledBy)
        Me.Panel2.Controls.Add(Me.lblCoFinTo)
        Me.Panel2.Controls.Add(Me.lblCoFinFrom)
        Me.Panel2.Controls.Add(Me.dtpEndDate)
        Me.Panel2.Controls.Add(Me.dtpStartDate)
        Me.Panel2.Location = New System.Drawing.Point(595, 81)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(403, 542)
        Me.Panel2.TabIndex = 56
        '
        'lblFincialHeader
        '
        Me.lblFincialHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.lblFincialHeader.Font = New System.Drawing.Font("Calibri", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFincialHeader.ForeColor = System.Drawing.Color.White
        Me.lblFincialHeader.Location = New System.Drawing.Point(16, 17)
        Me.lblFincialHeader.Name = "lblFincialHeader"
        Me.lblFincialHeader.Size = New System.Drawing.Size(364, 28)
        Me.lblFincialHeader.TabIndex = 75
        Me.lblFincialHeader.Text = " Financial Year Date Range"
        '
        'lblSuperHeader
        '
        Me.lblSuperHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.lblSuperHeader.Font = New System.Drawing.Font("Calibri", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSuperHeader.ForeColor = System.Drawing.Color.White
        Me.lblSuperHeader.Location = New System.Drawing.Point(15, 360)
        Me.lblSuperHeader.Name = "lblSuperHeader"
        Me.lblSuperHeader.Size = New System.Drawing.Size(364, 28)
        Me.lblSuperHeader.TabIndex = 74
        Me.lblSuperHeader.Text = "Make a Super User for this company"
        '
        'lblSoftwareDetail
        '
        Me.lblSoftwareDetail.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.lblSoftwareDetail.Font = New System.Drawing.Font("Calibri", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSoftwareDetail.ForeColor = System.Drawing.Color.White
        Me.lblSoftwareDetail.Location = New System.Drawing.Point(15, 165)
        Me.lblSoftwareDetail.Name = "lblSoftwareDetail"
        Me.lblSoftwareDetail.Size = New System.Drawing.Size(364, 28)
        Me.lblSoftwareDetail.TabIndex = 73
        Me.lblSoftwareDetail.Text = "Software Installation Details"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(79, 455)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(300, 18)
        Me.Label25.TabIndex = 72
        Me.Label25.Text = "By Default User Name = 1,  Password = 1 is given"
        '
        'lblCoPassword
        '
        Me.lblCoPassword.AutoSize = True
        Me.lblCoPassword.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCoPassword.Location = New System.Drawing.Point(251, 404)
        Me.lblCoPassword.Name = "lblCoPassword"
        Me.lblCoPassword.Size = New System.Drawing.Size(67, 18)
        Me.lblCoPassword.TabIndex = 71
        Me.lblCoPassword.Text = "Password"
        '
        'lblCoUserName
        '
        Me.lblCoUserName.AutoSize = True
        Me.lblCoUserName.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCoUserName.Location = New System.Drawing.Point(56, 404)
        Me.lblCoUserName.Name = "lblCoUserName"
        Me.lblCoUserName.Size = New System.Drawing.Size(77, 18)
        Me.lblCoUserName.TabIndex = 70
        Me.lblCoUserName.Text = "User Name"
        '
        'cmdClose
        '
        Me.cmdClose.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.cmdClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmdClose.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdClose.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdClose.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClose.Location = New System.Drawing.Point(202, 495)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(177, 32)
        Me.cmdClose.TabIndex = 8
        Me.cmdClose.Text = "No Thanks, Close it"
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'cmdAdd
        '
        Me.cmdAdd.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.cmdAdd.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdAdd.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdAdd.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdAdd.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAdd.ForeColor = System.Drawing.Color.White
        Me.cmdAdd.Location = New System.Drawing.Point(19, 495)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.Size = New System.Drawing.Size(177, 32)
        Me.cmdAdd.TabIndex = 7
        Me.cmdAdd.Text = "&Create Company"
        Me.cmdAdd.UseVisualStyleBackColor = False
        '
        'txtPassword
        '
        Me.txtPassword.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPassword.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPassword.Location = New System.Drawing.Point(202, 425)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(178, 27)
        Me.txtPassword.TabIndex = 6
        Me.txtPassword.Text = "1"
        Me.txtPassword.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtUserName
        '
        Me.txtUserName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtUserName.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserName.Location = New System.Drawing.Point(19, 425)
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.Size = New System.Drawing.Size(178, 27)
        Me.txtUserName.TabIndex = 5
        Me.txtUserName.Text = "1"
        Me.txtUserName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Calibri", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(301, 322)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(45, 18)
        Me.Label21.TabIndex = 64
        Me.Label21.Text = "Check"
        '
        'lblCoPartnerCode
        '
        Me.lblCoPartnerCode.AutoSize = True
        Me.lblCoPartnerCode.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCoPartnerCode.Location = New System.Drawing.Point(35, 299)
        Me.lblCoPartnerCode.Name = "lblCoPartnerCode"
        Me.lblCoPartnerCode.Size = New System.Drawing.Size(161, 18)
        Me.lblCoPartnerCode.TabIndex = 63
        Me.lblCoPartnerCode.Text = "Authorised Partner Code"
        '
        'lblCoEnginerPhone
        '
        Me.lblCoEnginerPhone.AutoSize = True
        Me.lblCoEnginerPhone.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCoEnginerPhone.Location = New System.Drawing.Point(35, 251)
        Me.lblCoEnginerPhone.Name = "lblCoEnginerPhone"
        Me.lblCoEnginerPhone.Size = New System.Drawing.Size(278, 18)
        Me.lblCoEnginerPhone.TabIndex = 62
        Me.lblCoEnginerPhone.Text = "Guidance and Training Engineer Contact No."
        '
        'lblCoEnginerName
        '
        Me.lblCoEnginerName.AutoSize = True
        Me.lblCoEnginerName.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCoEnginerName.Location = New System.Drawing.Point(35, 201)
        Me.lblCoEnginerName.Name = "lblCoEnginerName"
        Me.lblCoEnginerName.Size = New System.Drawing.Size(243, 18)
        Me.lblCoEnginerName.TabIndex = 61
        Me.lblCoEnginerName.Text = "Guidance and Training Engineer Name"
        '
        'txtPartnerCode
        '
        Me.txtPartnerCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPartnerCode.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPartnerCode.Location = New System.Drawing.Point(18, 319)
        Me.txtPartnerCode.Name = "txtPartnerCode"
        Me.txtPartnerCode.Size = New System.Drawing.Size(260, 27)
        Me.txtPartnerCode.TabIndex = 4
        '
        'txtInstalledByMobile
        '
        Me.txtInstalledByMobile.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtInstalledByMobile.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInstalledByMobile.Location = New System.Drawing.Point(18, 271)
        Me.txtInstalledByMobile.Name = "txtInstalledByMobile"
        Me.txtInstalledByMobile.Size = New System.Drawing.Size(354, 27)
        Me.txtInstalledByMobile.TabIndex = 3
        '
        'txtInstalledBy
        '
        Me.txtInstalledBy.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtInstalledBy.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInstalledBy.Location = New System.Drawing.Point(18, 221)
        Me.txtInstalledBy.Name = "txtInstalledBy"
        Me.txtInstalledBy.Size = New System.Drawing.Size(354, 27)
        Me.txtInstalledBy.TabIndex = 2
        '
        'lblCoFinTo
        '
        Me.lblCoFinTo.AutoSize = True
        Me.lblCoFinTo.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCoFinTo.Location = New System.Drawing.Point(33, 114)
        Me.lblCoFinTo.Name = "lblCoFinTo"
        Me.lblCoFinTo.Size = New System.Drawing.Size(180, 18)
        Me.lblCoFinTo.TabIndex = 58
        Me.lblCoFinTo.Text = "Financial Year Will Close On"
        '
        'lblCoFinFrom
        '
        Me.lblCoFinFrom.AutoSize = True
        Me.lblCoFinFrom.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCoFinFrom.Location = New System.Drawing.Point(33, 72)
        Me.lblCoFinFrom.Name = "lblCoFinFrom"
        Me.lblCoFinFrom.Size = New System.Drawing.Size(176, 18)
        Me.lblCoFinFrom.TabIndex = 57
        Me.lblCoFinFrom.Text = "Financial Year Starting Date"
        '
        'dtpEndDate
        '
        Me.dtpEndDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpEndDate.CustomFormat = "dd-MM-yyyy"
        Me.dtpEndDate.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpEndDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpEndDate.Location = New System.Drawing.Point(216, 111)
        Me.dtpEndDate.Name = "dtpEndDate"
        Me.dtpEndDate.Size = New System.Drawing.Size(157, 26)
        Me.dtpEndDate.TabIndex = 1
        '
        'dtpStartDate
        '
        Me.dtpStartDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpStartDate.CustomFormat = "dd-MM-yyyy"
        Me.dtpStartDate.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpStartDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpStartDate.Location = New System.Drawing.Point(216, 66)
        Me.dtpStartDate.Name = "dtpStartDate"
        Me.dtpStartDate.Size = New System.Drawing.Size(157, 26)
        Me.dtpStartDate.TabIndex = 0
        '
        'lblCoTaxNo
        '
        Me.lblCoTaxNo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCoTaxNo.AutoSize = True
        Me.lblCoTaxNo.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCoTaxNo.Location = New System.Drawing.Point(337, 590)
        Me.lblCoTaxNo.Name = "lblCoTaxNo"
        Me.lblCoTaxNo.Size = New System.Drawing.Size(53, 18)
        Me.lblCoTaxNo.TabIndex = 55
        Me.lblCoTaxNo.Text = "Tax No."
        '
        'txtGSTNo
        '
        Me.txtGSTNo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtGSTNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGSTNo.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGSTNo.Location = New System.Drawing.Point(398, 586)
        Me.txtGSTNo.Name = "txtGSTNo"
        Me.txtGSTNo.Size = New System.Drawing.Size(178, 27)
        Me.txtGSTNo.TabIndex = 15
        '
        'lblCoTaxSystem
        '
        Me.lblCoTaxSystem.AutoSize = True
        Me.lblCoTaxSystem.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCoTaxSystem.Location = New System.Drawing.Point(18, 591)
        Me.lblCoTaxSystem.Name = "lblCoTaxSystem"
        Me.lblCoTaxSystem.Size = New System.Drawing.Size(76, 18)
        Me.lblCoTaxSystem.TabIndex = 53
        Me.lblCoTaxSystem.Text = "Tax System"
        '
        'cboTaxSystem
        '
        Me.cboTaxSystem.BackColor = System.Drawing.Color.White
        Me.cboTaxSystem.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTaxSystem.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboTaxSystem.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTaxSystem.FormattingEnabled = True
        Me.cboTaxSystem.Items.AddRange(New Object() {"GST", "VAT"})
        Me.cboTaxSystem.Location = New System.Drawing.Point(126, 586)
        Me.cboTaxSystem.Name = "cboTaxSystem"
        Me.cboTaxSystem.Size = New System.Drawing.Size(205, 27)
        Me.cboTaxSystem.Sorted = True
        Me.cboTaxSystem.TabIndex = 14
        '
        'lblCoWebsite
        '
        Me.lblCoWebsite.AutoSize = True
        Me.lblCoWebsite.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCoWebsite.Location = New System.Drawing.Point(18, 545)
        Me.lblCoWebsite.Name = "lblCoWebsite"
        Me.lblCoWebsite.Size = New System.Drawing.Size(60, 18)
        Me.lblCoWebsite.TabIndex = 51
        Me.lblCoWebsite.Text = "Website"
        '
        'lblCoEmail
        '
        Me.lblCoEmail.AutoSize = True
        Me.lblCoEmail.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCoEmail.Location = New System.Drawing.Point(18, 490)
        Me.lblCoEmail.Name = "lblCoEmail"
        Me.lblCoEmail.Size = New System.Drawing.Size(42, 18)
        Me.lblCoEmail.TabIndex = 50
        Me.lblCoEmail.Text = "Email"
        '
        'lblCoPhone
        '
        Me.lblCoPhone.AutoSize = True
        Me.lblCoPhone.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCoPhone.Location = New System.Drawing.Point(18, 441)
        Me.lblCoPhone.Name = "lblCoPhone"
        Me.lblCoPhone.Size = New System.Drawing.Size(48, 18)
        Me.lblCoPhone.TabIndex = 49
        Me.lblCoPhone.Text = "Phone"
        '
        'lblCoMobile
        '
        Me.lblCoMobile.AutoSize = True
        Me.lblCoMobile.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCoMobile.Location = New System.Drawing.Point(18, 392)
        Me.lblCoMobile.Name = "lblCoMobile"
        Me.lblCoMobile.Size = New System.Drawing.Size(53, 18)
        Me.lblCoMobile.TabIndex = 48
        Me.lblCoMobile.Text = "Mobile"
        '
        'lblCoArea
        '
        Me.lblCoArea.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCoArea.AutoSize = True
        Me.lblCoArea.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCoArea.Location = New System.Drawing.Point(410, 344)
        Me.lblCoArea.Name = "lblCoArea"
        Me.lblCoArea.Size = New System.Drawing.Size(37, 18)
        Me.lblCoArea.TabIndex = 47
        Me.lblCoArea.Text = "Area"
        '
        'lblCoDist
        '
        Me.lblCoDist.AutoSize = True
        Me.lblCoDist.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCoDist.Location = New System.Drawing.Point(18, 344)
        Me.lblCoDist.Name = "lblCoDist"
        Me.lblCoDist.Size = New System.Drawing.Size(37, 18)
        Me.lblCoDist.TabIndex = 46
        Me.lblCoDist.Text = "Distt"
        '
        'lblCoStateCode
        '
        Me.lblCoStateCode.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCoStateCode.AutoSize = True
        Me.lblCoStateCode.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCoStateCode.Location = New System.Drawing.Point(407, 295)
        Me.lblCoStateCode.Name = "lblCoStateCode"
        Me.lblCoStateCode.Size = New System.Drawing.Size(40, 18)
        Me.lblCoStateCode.TabIndex = 45
        Me.lblCoStateCode.Text = "Code"
        '
        'lblCoState
        '
        Me.lblCoState.AutoSize = True
        Me.lblCoState.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCoState.Location = New System.Drawing.Point(18, 295)
        Me.lblCoState.Name = "lblCoState"
        Me.lblCoState.Size = New System.Drawing.Size(40, 18)
        Me.lblCoState.TabIndex = 44
        Me.lblCoState.Text = "State"
        '
        'lblCoCountry
        '
        Me.lblCoCountry.AutoSize = True
        Me.lblCoCountry.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCoCountry.Location = New System.Drawing.Point(18, 246)
        Me.lblCoCountry.Name = "lblCoCountry"
        Me.lblCoCountry.Size = New System.Drawing.Size(90, 18)
        Me.lblCoCountry.TabIndex = 43
        Me.lblCoCountry.Text = "Country {ISD}"
        '
        'lblCoPinCode
        '
        Me.lblCoPinCode.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCoPinCode.AutoSize = True
        Me.lblCoPinCode.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCoPinCode.Location = New System.Drawing.Point(407, 198)
        Me.lblCoPinCode.Name = "lblCoPinCode"
        Me.lblCoPinCode.Size = New System.Drawing.Size(63, 18)
        Me.lblCoPinCode.TabIndex = 42
        Me.lblCoPinCode.Text = "Pin Code"
        '
        'lblCoCity
        '
        Me.lblCoCity.AutoSize = True
        Me.lblCoCity.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCoCity.Location = New System.Drawing.Point(18, 196)
        Me.lblCoCity.Name = "lblCoCity"
        Me.lblCoCity.Size = New System.Drawing.Size(32, 18)
        Me.lblCoCity.TabIndex = 41
        Me.lblCoCity.Text = "City"
        '
        'lblCoAddress2
        '
        Me.lblCoAddress2.AutoSize = True
        Me.lblCoAddress2.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCoAddress2.Location = New System.Drawing.Point(18, 147)
        Me.lblCoAddress2.Name = "lblCoAddress2"
        Me.lblCoAddress2.Size = New System.Drawing.Size(97, 18)
        Me.lblCoAddress2.TabIndex = 40
        Me.lblCoAddress2.Text = "Address Line 2"
        '
        'lblCoAddress
        '
        Me.lblCoAddress.AutoSize = True
        Me.lblCoAddress.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCoAddress.Location = New System.Drawing.Point(18, 98)
        Me.lblCoAddress.Name = "lblCoAddress"
        Me.lblCoAddress.Size = New System.Drawing.Size(97, 18)
        Me.lblCoAddress.TabIndex = 39
        Me.lblCoAddress.Text = "Address Line 1"
        '
        'txtWebsite
        '
        Me.txtWebsite.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtWebsite.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtWebsite.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWebsite.Location = New System.Drawing.Point(126, 536)
        Me.txtWebsite.Name = "txtWebsite"
        Me.txtWebsite.Size = New System.Drawing.Size(450, 27)
        Me.txtWebsite.TabIndex = 13
        '
        'txtEmail
        '
        Me.txtEmail.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEmail.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEmail.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail.Location = New System.Drawing.Point(126, 487)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(450, 27)
        Me.txtEmail.TabIndex = 13
        '
        'txtPhone
        '
        Me.txtPhone.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPhone.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPhone.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPhone.Location = New System.Drawing.Point(126, 438)
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Size = New System.Drawing.Size(450, 27)
        Me.txtPhone.TabIndex = 12
        '
        'txtArea
        '
        Me.txtArea.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtArea.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtArea.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtArea.Location = New System.Drawing.Point(465, 341)
        Me.txtArea.Name = "txtArea"
        Me.txtArea.Size = New System.Drawing.Size(111, 27)
        Me.txtArea.TabIndex = 9
        '
        'cboDistt
        '
        Me.cboDistt.BackColor = System.Drawing.Color.White
        Me.cboDistt.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDistt.FormattingEnabled = True
        Me.cboDistt.Location = New System.Drawing.Point(126, 340)
        Me.cboDistt.Name = "cboDistt"
        Me.cboDistt.Size = New System.Drawing.Size(275, 27)
        Me.cboDistt.Sorted = True
        Me.cboDistt.TabIndex = 8
        '
        'txtSubName
        '
        Me.txtSubName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSubName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSubName.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSubName.Location = New System.Drawing.Point(465, 292)
        Me.txtSubName.Name = "txtSubName"
        Me.txtSubName.Size = New System.Drawing.Size(111, 27)
        Me.txtSubName.TabIndex = 7
        '
        'cboState
        '
        Me.cboState.BackColor = System.Drawing.Color.White
        Me.cboState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboState.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboState.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboState.FormattingEnabled = True
        Me.cboState.Items.AddRange(New Object() {"Fat", "Ltr"})
        Me.cboState.Location = New System.Drawing.Point(126, 291)
        Me.cboState.Name = "cboState"
        Me.cboState.Size = New System.Drawing.Size(275, 27)
        Me.cboState.Sorted = True
        Me.cboState.TabIndex = 6
        '
        'cboCountry
        '
        Me.cboCountry.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboCountry.BackColor = System.Drawing.Color.White
        Me.cboCountry.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCountry.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboCountry.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCountry.FormattingEnabled = True
        Me.cboCountry.Items.AddRange(New Object() {"Afghanistan   {93}", "Albania   {355}", "Algeria   {213}", "American Samoa  {684}", "Andorra   {376}", "Angola   {244}", "Anguilla  {1}", "Antigua and Barbuda  {1}", "Argentine Republic  {54}", "Armenia   {374}", "Aruba  {297}", "Ascension  {247}", "Australia  {61}", "Australian External Territories  {672}", "Austria  {43}", "Azerbaijani Republic  {994}", "Bahamas   {1}", "Bahrain   {973}", "Bangladesh   {880}", "Barbados  {1}", "Belarus   {375}", "Belgium  {32}", "Belize  {501}", "Benin   {229}", "Bermuda  {1}", "Bhutan   {975}", "Bolivia   {591}", "Bosnia and Herzegovina  {387}", "Botswana   {267}", "Brazil   {55}", "British Virgin Islands  {1}", "Brunei Darussalam  {673}", "Bulgaria   {359}", "Burkina Faso  {226}", "Burundi   {257}", "Cambodia   {855}", "Cameroon   {237}", "Canada  {1}", "Cape Verde   {238}", "Cayman Islands  {1}", "Central African Republic  {236}", "Chad   {235}", "Chile  {56}", "China   {86}", "Colombia   {57}", "Comoros   {269}", "Congo   {242}", "Cook Islands  {682}", "Costa Rica  {506}", "Croatia   {385}", "Cuba  {53}", "Cyprus   {357}", "Czech Republic  {420}", "Democratic Peoples Republic of Korea  {850}", "Democratic Republic of the Congo  {243}", "Denmark  {45}", "Diego Garcia  {246}", "Djibouti   {253}", "Dominica   {1}", "Dominican Republic  {1}", "East Timor  {670}", "Ecuador  {593}", "Egypt   {20}", "El Salvador   {503}", "Equatorial Guinea   {240}", "Eritrea  {291}", "Estonia   {372}", "Ethiopia   {251}", "Falkland Islands   {500}", "Faroe Islands  {298}", "Fiji   {679}", "Finland  {358}", "France  {33}", "French Guiana   {594}", "French Polynesia   {689}", "Gabonese Republic  {241}", "Gambia   {220}", "Georgia  {995}", "Germany   {49}", "Ghana  {233}", "Gibraltar  {350}", "Greece  {30}", "Greenland   {299}", "Grenada  {1}", "Guadeloupe   {590}", "Guam  {1}", "Guatemala   {502}", "Guinea-Bissau   {245}", "Guinea   {224}", "Guyana  {592}", "Haiti   {509}", "Honduras   {504}", "Hongkong  {852}", "Hungary   {36}", "Iceland  {354}", "India   {91}", "Indonesia   {62}", "Inmarsat   {871}", "Inmarsat   {872}", "Inmarsat   {873}", "Inmarsat   {874}", "Inmarsat SNAC  {870}", "International Freephone Service  {800}", "Iran   {98}", "Iraq   {964}", "Ireland  {353}", "Israel   {972}", "Italy  {39}", "Jamaica  {1}", "Japan  {81}", "Jordan   {962}", "Kazakstan   {7}", "Kenya   {254}", "Kiribati   {686}", "Korea   {82}", "Kuwait   {965}", "Kyrgyz Republic  {996}", "Lao Peoples Democratic Republic  {856}", "Latvia   {371}", "Lebanon  {961}", "Lesotho   {266}", "Liberia   {231}", "Libya   {218}", "Liechtenstein   {423}", "Lithuania   {370}", "Luxembourg  {352}", "Macau  {853}", "Madagascar   {261}", "Malawi  {265}", "Malaysia  {60}", "Maldives   {960}", "Mali   {223}", "Malta  {356}", "Marshall Islands   {692}", "Martinique   {596}", "Mauritania   {222}", "Mauritius   {230}", "Mayotte   {269}", "Mexico  {52}", "Micronesia   {691}", "Moldova   {373}", "Monaco   {377}", "Mongolia  {976}", "Montserrat  {1}", "Morocco   {212}", "Mozambique   {258}", "Myanmar   {95}", "Namibia   {264}", "Nauru   {674}", "Nepal  {977}", "Netherlands   {31}", "Netherlands Antilles  {599}", "New Caledonia   {687}", "New Zealand  {64}", "Nicaragua  {505}", "Niger   {227}", "Nigeria   {234}", "Niue  {683}", "Northern Mariana Islands   {1}", "Norway  {47}", "Oman   {968}", "Pakistan   {92}", "Palau   {680}", "Panama   {507}", "Papua New Guinea  {675}", "Paraguay   {595}", "Peru  {51}", "Philippines   {63}", "Poland   {48}", "Portugal  {351}", "Puerto Rico  {1}", "Qatar   {974}", "Reunion   {262}", "Romania  {40}", "Russian Federation  {7}", "Rwandese Republic  {250}", "Saint Helena  {290}", "Saint Kitts and Nevis  {1}", "Saint Lucia  {1}", "Saint Pierre and Miquelon   {508}", "Saint Vincent and the Grenadines  {1}", "Samoa   {685}", "San Marino   {378}", "Sao Tome and Principe   {239}", "Saudi Arabia   {966}", "Senegal   {221}", "Seychelles   {248}", "Sierra Leone  {232}", "Singapore   {65}", "Slovak Republic  {421}", "Slovenia   {386}", "Solomon Islands  {677}", "Somali Democratic Republic  {252}", "South Africa   {27}", "Spain  {34}", "Sri Lanka   {94}", "Sudan   {249}", "Suriname   {597}", "Swaziland   {268}", "Sweden  {46}", "Switzerland   {41}", "Syrian Arab Republic  {963}", "Tajikistan   {992}", "Tanzania   {225}", "Tanzania   {255}", "Thailand  {66}", "The Former Yugoslav Republic of Macedonia  {389}", "Togolese Republic  {228}", "Tokelau  {690}", "Tonga   {676}", "Trinidad and Tobago  {1}", "Tunisia  {216}", "Turkey  {90}", "Turkmenistan  {993}", "Turks and Caicos Islands  {1}", "Tuvalu  {688}", "Uganda   {256}", "Ukraine  {380}", "United Arab Emirates  {971}", "United Kingdom of Great Britain and Northern Ireland  {44}", "United States of America  {1}", "United States Virgin Islands  {1}", "Uruguay   {598}", "Uzbekistan   {998}", "Vanuatu   {678}", "Vatican City State  {379}", "Vatican City State  {39}", "Venezuela   {58}", "Viet Nam   {84}", "Wallis and Futuna   {681}", "Yemen   {967}", "Yugoslavia   {381}", "Zambia   {260}", "Zimbabwe   {263}"})
        Me.cboCountry.Location = New System.Drawing.Point(126, 242)
        Me.cboCountry.Name = "cboCountry"
        Me.cboCountry.Size = New System.Drawing.Size(450, 27)
        Me.cboCountry.Sorted = True
        Me.cboCountry.TabIndex = 5
        '
        'txtPinCode
        '
        Me.txtPinCode.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPinCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPinCode.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPinCode.Location = New System.Drawing.Point(476, 193)
        Me.txtPinCode.Name = "txtPinCode"
        Me.txtPinCode.Size = New System.Drawing.Size(100, 27)
        Me.txtPinCode.TabIndex = 4
        '
        'txtCity
        '
        Me.txtCity.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCity.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCity.Location = New System.Drawing.Point(126, 193)
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Size = New System.Drawing.Size(275, 27)
        Me.txtCity.TabIndex = 3
        '
        'txtAddress2
        '
        Me.txtAddress2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAddress2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAddress2.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress2.Location = New System.Drawing.Point(126, 144)
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.Size = New System.Drawing.Size(450, 27)
        Me.txtAddress2.TabIndex = 2
        '
        'txtAddress
        '
        Me.txtAddress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAddress.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAddress.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress.Location = New System.Drawing.Point(126, 95)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(450, 27)
        Me.txtAddress.TabIndex = 1
        '
        'txtCompanyName
        '
        Me.txtCompanyName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCompanyName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCompanyName.Font = New System.Drawing.Font("Cambria", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCompanyName.Location = New System.Drawing.Point(253, 36)
        Me.txtCompanyName.Name = "txtCompanyName"
        Me.txtCompanyName.Size = New System.Drawing.Size(745, 39)
        Me.txtCompanyName.TabIndex = 0
        '
        'lblCoName
        '
        Me.lblCoName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCoName.AutoSize = True
        Me.lblCoName.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCoName.Location = New System.Drawing.Point(257, 16)
        Me.lblCoName.Name = "lblCoName"
        Me.lblCoName.Size = New System.Drawing.Size(292, 18)
        Me.lblCoName.TabIndex = 24
        Me.lblCoName.Text = "Enter Name of Company / Firm / Organization "
        '
        'frmCreateCompany
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.HotTrack
        Me.ClientSize = New System.Drawing.Size(1044, 650)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "frmCreateCompany"
        Me.Text = "frmCreateCompany"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.fraTemp.ResumeLayout(False)
        Me.fraTemp.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblCoName As System.Windows.Forms.Label
    Friend WithEvents txtCompanyName As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents txtCity As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress2 As System.Windows.Forms.TextBox
    Friend WithEvents txtPinCode As System.Windows.Forms.TextBox
    Friend WithEvents cboCountry As System.Windows.Forms.ComboBox
    Friend WithEvents txtMobile As System.Windows.Forms.TextBox
    Friend WithEvents txtArea As System.Windows.Forms.TextBox
    Friend WithEvents cboDistt As System.Windows.Forms.ComboBox
    Friend WithEvents txtSubName As System.Windows.Forms.TextBox
    Friend WithEvents cboState As System.Windows.Forms.ComboBox
    Friend WithEvents txtPhone As System.Windows.Forms.TextBox
    Friend WithEvents txtWebsite As System.Windows.Forms.TextBox
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents lblCoAddress As System.Windows.Forms.Label
    Friend WithEvents lblCoCity As System.Windows.Forms.Label
    Friend WithEvents lblCoAddress2 As System.Windows.Forms.Label
    Friend WithEvents lblCoPinCode As System.Windows.Forms.Label
    Friend WithEvents lblCoCountry As System.Windows.Forms.Label
    Friend WithEvents lblCoState As System.Windows.Forms.Label
    Friend WithEvents lblCoStateCode As System.Windows.Forms.Label
    Friend WithEvents lblCoArea As System.Windows.Forms.Label
    Friend WithEvents lblCoDist As System.Windows.Forms.Label
    Friend WithEvents lblCoMobile As System.Windows.Forms.Label
    Friend WithEvents lblCoPhone As System.Windows.Forms.Label
    Friend WithEvents lblCoEmail As System.Windows.Forms.Label
    Friend WithEvents lblCoWebsite As System.Windows.Forms.Label
    Friend WithEvents cboTaxSystem As System.Windows.Forms.ComboBox
    Friend WithEvents lblCoTaxSystem As System.Windows.Forms.Label
    Friend WithEvents txtGSTNo As System.Windows.Forms.TextBox
    Friend WithEvents lblCoTaxNo As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblCoFinFrom As System.Windows.Forms.Label
    Friend WithEvents lblCoFinTo As System.Windows.Forms.Label
    Friend WithEvents txtInstalledBy As System.Windows.Forms.TextBox
    Friend WithEvents lblCoPartnerCode As System.Windows.Forms.Label
    Friend WithEvents lblCoEnginerPhone As System.Windows.Forms.Label
    Friend WithEvents lblCoEnginerName As System.Windows.Forms.Label
    Friend WithEvents txtPartnerCode As System.Windows.Forms.TextBox
    Friend WithEvents txtInstalledByMobile As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents txtUserName As System.Windows.Forms.TextBox
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents cmdAdd As System.Windows.Forms.Button
    Friend WithEvents lblCoUserName As System.Windows.Forms.Label
    Friend WithEvents lblCoPassword As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents lblSoftwareDetail As System.Windows.Forms.Label
    Friend WithEvents lblSuperHeader As System.Windows.Forms.Label
    Friend WithEvents lblFincialHeader As System.Windows.Forms.Label
    Friend WithEvents lblHeader As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtCompanyID As System.Windows.Forms.TextBox
    Friend WithEvents txtPath As System.Windows.Forms.TextBox
    Friend WithEvents lblDataPath As System.Windows.Forms.Label
    Friend WithEvents fraTemp As System.Windows.Forms.Panel
    Friend WithEvents lblCount As System.Windows.Forms.Label
    Private WithEvents dtpEndDate As System.Windows.Forms.DateTimePicker
    Private WithEvents dtpStartDate As System.Windows.Forms.DateTimePicker
End Class
