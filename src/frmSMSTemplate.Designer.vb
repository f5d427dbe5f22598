<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSMSTemplate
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSMSTemplate))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.txtMaterialName = New System.Windows.Forms.TextBox()
        Me.txtMessageID = New System.Windows.Forms.TextBox()
        Me.txtMessageType = New System.Windows.Forms.TextBox()
        Me.fraHelp = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.fraSMSAPI = New System.Windows.Forms.Panel()
        Me.lblhelp = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.txtPart3 = New System.Windows.Forms.TextBox()
        Me.txtPart2 = New System.Windows.Forms.TextBox()
        Me.txtSMSAPI = New System.Windows.Forms.TextBox()
        Me.lblClose = New System.Windows.Forms.Label()
        Me.Lv1 = New System.Windows.Forms.ListView()
        Me.lblVchNo = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.cmdSMSLog = New System.Windows.Forms.Button()
        Me.cmdSMSAPI = New System.Windows.Forms.Button()
        Me.lblHeader = New System.Windows.Forms.Label()
        Me.fraMessage = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.optWhatsapp = New System.Windows.Forms.RadioButton()
        Me.optSMS = New System.Windows.Forms.RadioButton()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtTemplateID = New System.Windows.Forms.TextBox()
        Me.lblClose2 = New System.Windows.Forms.Label()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.cmdOK1 = New System.Windows.Forms.Button()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.LV2 = New System.Windows.Forms.ListView()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmdSaveNew = New System.Windows.Forms.Button()
        Me.txtMessage = New System.Windows.Forms.TextBox()
        Me.lblMessageType = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.fraHelp.SuspendLayout()
        Me.fraSMSAPI.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.fraMessage.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.fraHelp)
        Me.Panel1.Controls.Add(Me.fraSMSAPI)
        Me.Panel1.Controls.Add(Me.Lv1)
        Me.Panel1.Controls.Add(Me.lblVchNo)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Location = New System.Drawing.Point(-1, 2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1044, 559)
        Me.Panel1.TabIndex = 6
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.txtMaterialName)
        Me.Panel4.Controls.Add(Me.txtMessageID)
        Me.Panel4.Controls.Add(Me.txtMessageType)
        Me.Panel4.Location = New System.Drawing.Point(164, -14)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(200, 100)
        Me.Panel4.TabIndex = 75
        Me.Panel4.Visible = False
        '
        'txtMaterialName
        '
        Me.txtMaterialName.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.txtMaterialName.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMaterialName.Location = New System.Drawing.Point(141, 35)
        Me.txtMaterialName.Name = "txtMaterialName"
        Me.txtMaterialName.Size = New System.Drawing.Size(19, 27)
        Me.txtMaterialName.TabIndex = 17
        Me.txtMaterialName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMessageID
        '
        Me.txtMessageID.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.txtMessageID.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMessageID.Location = New System.Drawing.Point(116, 35)
        Me.txtMessageID.Name = "txtMessageID"
        Me.txtMessageID.Size = New System.Drawing.Size(19, 27)
        Me.txtMessageID.TabIndex = 16
        Me.txtMessageID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMessageType
        '
        Me.txtMessageType.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.txtMessageType.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMessageType.Location = New System.Drawing.Point(91, 37)
        Me.txtMessageType.Name = "txtMessageType"
        Me.txtMessageType.Size = New System.Drawing.Size(19, 27)
        Me.txtMessageType.TabIndex = 15
        Me.txtMessageType.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'fraHelp
        '
        Me.fraHelp.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.fraHelp.Controls.Add(Me.Label12)
        Me.fraHelp.Controls.Add(Me.TextBox4)
        Me.fraHelp.Controls.Add(Me.Label10)
        Me.fraHelp.Controls.Add(Me.TextBox3)
        Me.fraHelp.Controls.Add(Me.TextBox2)
        Me.fraHelp.Controls.Add(Me.Label9)
        Me.fraHelp.Controls.Add(Me.Label8)
        Me.fraHelp.Controls.Add(Me.TextBox1)
        Me.fraHelp.Controls.Add(Me.Label7)
        Me.fraHelp.Controls.Add(Me.Label6)
        Me.fraHelp.Controls.Add(Me.Label11)
        Me.fraHelp.Location = New System.Drawing.Point(519, 72)
        Me.fraHelp.Name = "fraHelp"
        Me.fraHelp.Size = New System.Drawing.Size(521, 476)
        Me.fraHelp.TabIndex = 74
        Me.fraHelp.Visible = False
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(17, 384)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(458, 30)
        Me.Label12.TabIndex = 78
        Me.Label12.Text = "Part 3 is Optional. if there is some Part of API after entering the whole Message " & _
            "then you need to define it here"
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox4.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.Location = New System.Drawing.Point(6, 417)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(501, 27)
        Me.TextBox4.TabIndex = 77
        Me.TextBox4.Text = "&message="
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(17, 329)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(458, 12)
        Me.Label10.TabIndex = 76
        Me.Label10.Text = "Part 2 = Part of SMS API After Entering Mobile No.'s to Message is Part 2"
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox3.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.Location = New System.Drawing.Point(6, 344)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(501, 27)
        Me.TextBox3.TabIndex = 75
        Me.TextBox3.Text = "&mobile="
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox2.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(6, 245)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(501, 78)
        Me.TextBox2.TabIndex = 74
        Me.TextBox2.Text = "http://mysmsserver.in/api/pushsms.php?" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "usr=USERNAME&pwd=pass1234 &sndr=MYHOTEL&" & _
            "type=4" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(7, 214)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(458, 42)
        Me.Label9.TabIndex = 73
        Me.Label9.Text = "Part 1 = Part of SMS From ""Http"" to ""Mobile No."" is Part 1,  Include '=' Sign  also" & _
            " Example of Part 1"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(7, 101)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(376, 15)
        Me.Label8.TabIndex = 72
        Me.Label8.Text = "Suppose you are got the following API From your Bulk SMS Provider"
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(6, 119)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(501, 92)
        Me.TextBox1.TabIndex = 71
        Me.TextBox1.Text = "http://mysmsserver.in/api/pushsms.php?" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "usr=USERNAME&pwd=pass1234" & _
            " " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&sndr=MYHOTEL&Mobile=98765xxxx,89745xxxx&message=T" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "his is sample tex" & _
            "t sms to show you how api works&type=4" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(6, 74)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(267, 19)
        Me.Label7.TabIndex = 70
        Me.Label7.Text = "How to Decide Part 1, Part 2  && Part 3"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(3, 33)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(515, 37)
        Me.Label6.TabIndex = 69
        Me.Label6.Text = resources.GetString("Label6.Text")
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.Label11.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label11.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(0, 1)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(521, 22)
        Me.Label11.TabIndex = 5
        Me.Label11.Text = "  Help :  How to Configure SMS API                                               " & _
            "                  X"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'fraSMSAPI
        '
        Me.fraSMSAPI.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.fraSMSAPI.Controls.Add(Me.lblhelp)
        Me.fraSMSAPI.Controls.Add(Me.Label4)
        Me.fraSMSAPI.Controls.Add(Me.Label3)
        Me.fraSMSAPI.Controls.Add(Me.Label2)
        Me.fraSMSAPI.Controls.Add(Me.Label1)
        Me.fraSMSAPI.Controls.Add(Me.cmdOK)
        Me.fraSMSAPI.Controls.Add(Me.txtPart3)
        Me.fraSMSAPI.Controls.Add(Me.txtPart2)
        Me.fraSMSAPI.Controls.Add(Me.txtSMSAPI)
        Me.fraSMSAPI.Controls.Add(Me.lblClose)
        Me.fraSMSAPI.Location = New System.Drawing.Point(11, 92)
        Me.fraSMSAPI.Name = "fraSMSAPI"
        Me.fraSMSAPI.Size = New System.Drawing.Size(521, 253)
        Me.fraSMSAPI.TabIndex = 72
        Me.fraSMSAPI.Visible = False
        '
        'lblhelp
        '
        Me.lblhelp.AutoSize = True
        Me.lblhelp.Font = New System.Drawing.Font("Calibri", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblhelp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblhelp.Location = New System.Drawing.Point(303, 210)
        Me.lblhelp.Name = "lblhelp"
        Me.lblhelp.Size = New System.Drawing.Size(190, 19)
        Me.lblhelp.TabIndex = 73
        Me.lblhelp.Text = "How to Configure SMS API"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(19, 161)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 15)
        Me.Label4.TabIndex = 72
        Me.Label4.Text = "Part 3"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(19, 128)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 15)
        Me.Label3.TabIndex = 71
        Me.Label3.Text = "Part 2"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(19, 65)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 15)
        Me.Label2.TabIndex = 70
        Me.Label2.Text = "Part 1"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(19, 37)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 13)
        Me.Label1.TabIndex = 69
        Me.Label1.Text = "SMS API"
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.Color.Navy
        Me.cmdOK.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdOK.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdOK.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOK.ForeColor = System.Drawing.Color.White
        Me.cmdOK.Location = New System.Drawing.Point(140, 197)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(81, 36)
        Me.cmdOK.TabIndex = 19
        Me.cmdOK.Text = "&OK"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'txtPart3
        '
        Me.txtPart3.BackColor = System.Drawing.Color.White
        Me.txtPart3.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPart3.Location = New System.Drawing.Point(88, 155)
        Me.txtPart3.Name = "txtPart3"
        Me.txtPart3.Size = New System.Drawing.Size(417, 27)
        Me.txtPart3.TabIndex = 18
        Me.txtPart3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPart2
        '
        Me.txtPart2.BackColor = System.Drawing.Color.White
        Me.txtPart2.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPart2.Location = New System.Drawing.Point(88, 122)
        Me.txtPart2.Name = "txtPart2"
        Me.txtPart2.Size = New System.Drawing.Size(417, 27)
        Me.txtPart2.TabIndex = 17
        Me.txtPart2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSMSAPI
        '
        Me.txtSMSAPI.BackColor = System.Drawing.Color.White
        Me.txtSMSAPI.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSMSAPI.Location = New System.Drawing.Point(88, 31)
        Me.txtSMSAPI.Multiline = True
        Me.txtSMSAPI.Name = "txtSMSAPI"
        Me.txtSMSAPI.Size = New System.Drawing.Size(417, 85)
        Me.txtSMSAPI.TabIndex = 16
        Me.txtSMSAPI.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblClose
        '
        Me.lblClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.lblClose.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblClose.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClose.ForeColor = System.Drawing.Color.White
        Me.lblClose.Location = New System.Drawing.Point(-31, 1)
        Me.lblClose.Name = "lblClose"
        Me.lblClose.Size = New System.Drawing.Size(552, 22)
        Me.lblClose.TabIndex = 5
        Me.lblClose.Text = "                               Integrate Your SMS API in This Software     " & _
            "                           X"
        Me.lblClose.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lv1
        '
        Me.Lv1.CheckBoxes = True
        Me.Lv1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lv1.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lv1.FullRowSelect = True
        Me.Lv1.GridLines = True
        Me.Lv1.Location = New System.Drawing.Point(9, 89)
        Me.Lv1.MultiSelect = False
        Me.Lv1.Name = "Lv1"
        Me.Lv1.Size = New System.Drawing.Size(1033, 467)
        Me.Lv1.TabIndex = 71
        Me.Lv1.UseCompatibleStateImageBehavior = False
        Me.Lv1.View = System.Windows.Forms.View.Details
        '
        'lblVchNo
        '
        Me.lblVchNo.AutoSize = True
        Me.lblVchNo.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVchNo.ForeColor = System.Drawing.Color.Black
        Me.lblVchNo.Location = New System.Drawing.Point(13, 74)
        Me.lblVchNo.Name = "lblVchNo"
        Me.lblVchNo.Size = New System.Drawing.Size(216, 15)
        Me.lblVchNo.TabIndex = 68
        Me.lblVchNo.Text = "Double Click to Edit Any SMS Template"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.Panel2.Controls.Add(Me.cmdClose)
        Me.Panel2.Controls.Add(Me.cmdSMSLog)
        Me.Panel2.Controls.Add(Me.cmdSMSAPI)
        Me.Panel2.Controls.Add(Me.lblHeader)
        Me.Panel2.Location = New System.Drawing.Point(1, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1043, 66)
        Me.Panel2.TabIndex = 67
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.Color.White
        Me.cmdClose.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdClose.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdClose.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClose.ForeColor = System.Drawing.Color.Black
        Me.cmdClose.Location = New System.Drawing.Point(948, 15)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(81, 36)
        Me.cmdClose.TabIndex = 12
        Me.cmdClose.Text = "&Close"
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'cmdSMSLog
        '
        Me.cmdSMSLog.BackColor = System.Drawing.Color.White
        Me.cmdSMSLog.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdSMSLog.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdSMSLog.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSMSLog.ForeColor = System.Drawing.Color.Black
        Me.cmdSMSLog.Location = New System.Drawing.Point(669, 15)
        Me.cmdSMSLog.Name = "cmdSMSLog"
        Me.cmdSMSLog.Size = New System.Drawing.Size(184, 36)
        Me.cmdSMSLog.TabIndex = 11
        Me.cmdSMSLog.Text = "View Sent SMS Log"
        Me.cmdSMSLog.UseVisualStyleBackColor = False
        '
        'cmdSMSAPI
        '
        Me.cmdSMSAPI.BackColor = System.Drawing.Color.White
        Me.cmdSMSAPI.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdSMSAPI.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSMSAPI.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSMSAPI.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmdSMSAPI.Location = New System.Drawing.Point(478, 15)
        Me.cmdSMSAPI.Name = "cmdSMSAPI"
        Me.cmdSMSAPI.Size = New System.Drawing.Size(185, 36)
        Me.cmdSMSAPI.TabIndex = 10
        Me.cmdSMSAPI.Text = "Configure SMS API"
        Me.cmdSMSAPI.UseVisualStyleBackColor = False
        '
        'lblHeader
        '
        Me.lblHeader.AutoSize = True
        Me.lblHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.lblHeader.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblHeader.Font = New System.Drawing.Font("Calibri", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader.ForeColor = System.Drawing.Color.White
        Me.lblHeader.Location = New System.Drawing.Point(9, 16)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(175, 33)
        Me.lblHeader.TabIndex = 6
        Me.lblHeader.Text = "SMS Template"
        Me.lblHeader.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'fraMessage
        '
        Me.fraMessage.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.fraMessage.Controls.Add(Me.Panel3)
        Me.fraMessage.Controls.Add(Me.Label14)
        Me.fraMessage.Controls.Add(Me.txtTemplateID)
        Me.fraMessage.Controls.Add(Me.lblClose2)
        Me.fraMessage.Controls.Add(Me.cmdDelete)
        Me.fraMessage.Controls.Add(Me.cmdOK1)
        Me.fraMessage.Controls.Add(Me.CheckBox1)
        Me.fraMessage.Controls.Add(Me.Label13)
        Me.fraMessage.Controls.Add(Me.LV2)
        Me.fraMessage.Controls.Add(Me.Label5)
        Me.fraMessage.Controls.Add(Me.cmdSaveNew)
        Me.fraMessage.Controls.Add(Me.txtMessage)
        Me.fraMessage.Controls.Add(Me.lblMessageType)
        Me.fraMessage.Location = New System.Drawing.Point(262, 155)
        Me.fraMessage.Name = "fraMessage"
        Me.fraMessage.Size = New System.Drawing.Size(639, 330)
        Me.fraMessage.TabIndex = 73
        Me.fraMessage.Visible = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.optWhatsapp)
        Me.Panel3.Controls.Add(Me.optSMS)
        Me.Panel3.Location = New System.Drawing.Point(334, 268)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(183, 41)
        Me.Panel3.TabIndex = 80
        '
        'optWhatsapp
        '
        Me.optWhatsapp.AutoSize = True
        Me.optWhatsapp.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWhatsapp.Location = New System.Drawing.Point(91, 10)
        Me.optWhatsapp.Name = "optWhatsapp"
        Me.optWhatsapp.Size = New System.Drawing.Size(89, 22)
        Me.optWhatsapp.TabIndex = 1
        Me.optWhatsapp.Text = "&Whatsapp"
        Me.optWhatsapp.UseVisualStyleBackColor = True
        '
        'optSMS
        '
        Me.optSMS.AutoSize = True
        Me.optSMS.Checked = True
        Me.optSMS.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSMS.Location = New System.Drawing.Point(11, 10)
        Me.optSMS.Name = "optSMS"
        Me.optSMS.Size = New System.Drawing.Size(53, 22)
        Me.optSMS.TabIndex = 0
        Me.optSMS.TabStop = True
        Me.optSMS.Text = "&SMS"
        Me.optSMS.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(14, 233)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(83, 13)
        Me.Label14.TabIndex = 79
        Me.Label14.Text = "Template ID :"
        '
        'txtTemplateID
        '
        Me.txtTemplateID.BackColor = System.Drawing.Color.White
        Me.txtTemplateID.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTemplateID.Location = New System.Drawing.Point(108, 226)
        Me.txtTemplateID.Name = "txtTemplateID"
        Me.txtTemplateID.Size = New System.Drawing.Size(323, 27)
        Me.txtTemplateID.TabIndex = 78
        Me.txtTemplateID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblClose2
        '
        Me.lblClose2.BackColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.lblClose2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblClose2.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClose2.ForeColor = System.Drawing.Color.White
        Me.lblClose2.Location = New System.Drawing.Point(600, 1)
        Me.lblClose2.Name = "lblClose2"
        Me.lblClose2.Size = New System.Drawing.Size(36, 21)
        Me.lblClose2.TabIndex = 77
        Me.lblClose2.Text = "   X"
        Me.lblClose2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdDelete
        '
        Me.cmdDelete.BackColor = System.Drawing.Color.Brown
        Me.cmdDelete.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdDelete.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdDelete.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDelete.ForeColor = System.Drawing.Color.White
        Me.cmdDelete.Location = New System.Drawing.Point(547, 273)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(85, 36)
        Me.cmdDelete.TabIndex = 76
        Me.cmdDelete.Text = "Delete"
        Me.cmdDelete.UseVisualStyleBackColor = False
        '
        'cmdOK1
        '
        Me.cmdOK1.BackColor = System.Drawing.Color.Navy
        Me.cmdOK1.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdOK1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdOK1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOK1.ForeColor = System.Drawing.Color.White
        Me.cmdOK1.Location = New System.Drawing.Point(245, 273)
        Me.cmdOK1.Name = "cmdOK1"
        Me.cmdOK1.Size = New System.Drawing.Size(73, 36)
        Me.cmdOK1.TabIndex = 75
        Me.cmdOK1.Text = "&OK"
        Me.cmdOK1.UseVisualStyleBackColor = False
        '
        'CheckBox1
        '
        Me.CheckBox1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(5, 259)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(97, 68)
        Me.CheckBox1.TabIndex = 74
        Me.CheckBox1.Text = "Send This Meaage By Default"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(437, 29)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(129, 13)
        Me.Label13.TabIndex = 73
        Me.Label13.Text = "Choose Dynamic Field"
        '
        'LV2
        '
        Me.LV2.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LV2.ForeColor = System.Drawing.Color.DarkBlue
        Me.LV2.FullRowSelect = True
        Me.LV2.GridLines = True
        Me.LV2.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.LV2.Location = New System.Drawing.Point(437, 45)
        Me.LV2.Name = "LV2"
        Me.LV2.Size = New System.Drawing.Size(195, 212)
        Me.LV2.TabIndex = 72
        Me.LV2.UseCompatibleStateImageBehavior = False
        Me.LV2.View = System.Windows.Forms.View.Details
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(13, 29)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(55, 13)
        Me.Label5.TabIndex = 70
        Me.Label5.Text = "Edit SMS"
        '
        'cmdSaveNew
        '
        Me.cmdSaveNew.BackColor = System.Drawing.Color.Purple
        Me.cmdSaveNew.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdSaveNew.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdSaveNew.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSaveNew.ForeColor = System.Drawing.Color.White
        Me.cmdSaveNew.Location = New System.Drawing.Point(108, 273)
        Me.cmdSaveNew.Name = "cmdSaveNew"
        Me.cmdSaveNew.Size = New System.Drawing.Size(131, 36)
        Me.cmdSaveNew.TabIndex = 19
        Me.cmdSaveNew.Text = "&Make a Copy"
        Me.cmdSaveNew.UseVisualStyleBackColor = False
        '
        'txtMessage
        '
        Me.txtMessage.BackColor = System.Drawing.Color.White
        Me.txtMessage.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMessage.Location = New System.Drawing.Point(5, 45)
        Me.txtMessage.Multiline = True
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.Size = New System.Drawing.Size(426, 170)
        Me.txtMessage.TabIndex = 16
        '
        'lblMessageType
        '
        Me.lblMessageType.BackColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.lblMessageType.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblMessageType.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMessageType.ForeColor = System.Drawing.Color.White
        Me.lblMessageType.Location = New System.Drawing.Point(1, 1)
        Me.lblMessageType.Name = "lblMessageType"
        Me.lblMessageType.Size = New System.Drawing.Size(638, 22)
        Me.lblMessageType.TabIndex = 5
        Me.lblMessageType.Text = "                                                            Set SMS Tem" & _
            "plate                                                              X"
        Me.lblMessageType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmSMSTemplate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1044, 562)
        Me.Controls.Add(Me.fraMessage)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "frmSMSTemplate"
        Me.Text = "frmSMSTemplates"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.fraHelp.ResumeLayout(False)
        Me.fraHelp.PerformLayout()
        Me.fraSMSAPI.ResumeLayout(False)
        Me.fraSMSAPI.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.fraMessage.ResumeLayout(False)
        Me.fraMessage.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblHeader As System.Windows.Forms.Label
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents cmdSMSLog As System.Windows.Forms.Button
    Friend WithEvents cmdSMSAPI As System.Windows.Forms.Button
    Friend WithEvents lblVchNo As System.Windows.Forms.Label
    Friend WithEvents fraSMSAPI As System.Windows.Forms.Panel
    Friend WithEvents lblhelp As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents txtPart3 As System.Windows.Forms.TextBox
    Friend WithEvents txtPart2 As System.Windows.Forms.TextBox
    Friend WithEvents txtSMSAPI As System.Windows.Forms.TextBox
    Friend WithEvents lblClose As System.Windows.Forms.Label
    Friend WithEvents Lv1 As System.Windows.Forms.ListView
    Friend WithEvents fraHelp As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents fraMessage As System.Windows.Forms.Panel
    Friend WithEvents cmdSaveNew As System.Windows.Forms.Button
    Friend WithEvents txtMessage As System.Windows.Forms.TextBox
    Friend WithEvents lblMessageType As System.Windows.Forms.Label
    Friend WithEvents LV2 As System.Windows.Forms.ListView
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents cmdOK1 As System.Windows.Forms.Button
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents txtMaterialName As System.Windows.Forms.TextBox
    Friend WithEvents txtMessageID As System.Windows.Forms.TextBox
    Friend WithEvents txtMessageType As System.Windows.Forms.TextBox
    Friend WithEvents lblClose2 As System.Windows.Forms.Label
    Friend WithEvents txtTemplateID As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents optWhatsapp As System.Windows.Forms.RadioButton
    Friend WithEvents optSMS As System.Windows.Forms.RadioButton
End Class
