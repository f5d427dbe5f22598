<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAccount
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblHeader = New System.Windows.Forms.Label()
        Me.cmdNew = New System.Windows.Forms.Button()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtPartyCode = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtAccountName = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtPrintName = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtAddress = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtCity = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtMobile = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtOPBal = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtAge = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cboGender = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtCaste = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtCommissionPercentage = New System.Windows.Forms.TextBox()
        Me.optPercentage = New System.Windows.Forms.RadioButton()
        Me.optPerLtr = New System.Windows.Forms.RadioButton()
        Me.chkDeActivate = New System.Windows.Forms.CheckBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtBM = New System.Windows.Forms.TextBox()
        Me.cboPerBM = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtCM = New System.Windows.Forms.TextBox()
        Me.cboPerCM = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtBMCLR = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtCMCLR = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtBankName = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtAccountNo = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtIFSCCode = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtMICRCode = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtIDCardNo = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtPhoto = New System.Windows.Forms.TextBox()
        Me.cmdPhoto = New System.Windows.Forms.Button()
        Me.ImgPhoto = New System.Windows.Forms.PictureBox()
        Me.txtAccountID = New System.Windows.Forms.TextBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        Me.Panel1.Name = "Panel1"
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Size = New System.Drawing.Size(1044, 49)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.AutoSize = True
        Me.lblHeader.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Bold)
        Me.lblHeader.ForeColor = System.Drawing.Color.White
        Me.lblHeader.Location = New System.Drawing.Point(12, 12)
        Me.lblHeader.Text = "Farmer"
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.BackColor = System.Drawing.Color.White
        Me.cmdNew.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdNew.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cmdNew.Location = New System.Drawing.Point(820, 7)
        Me.cmdNew.Size = New System.Drawing.Size(100, 32)
        Me.cmdNew.TabIndex = 60
        Me.cmdNew.Text = "&Save"
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.BackColor = System.Drawing.Color.White
        Me.cmdClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdClose.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cmdClose.Location = New System.Drawing.Point(926, 7)
        Me.cmdClose.Size = New System.Drawing.Size(100, 32)
        Me.cmdClose.TabIndex = 61
        Me.cmdClose.Text = "&Close"
        Me.Label1.Name = "Label1"
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 73)
        Me.Label1.Text = "Code"
        Me.txtPartyCode.Name = "txtPartyCode"
        Me.txtPartyCode.Location = New System.Drawing.Point(210, 70)
        Me.txtPartyCode.Size = New System.Drawing.Size(260, 22)
        Me.txtPartyCode.TabIndex = 1
        Me.Label2.Name = "Label2"
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(20, 105)
        Me.Label2.Text = "Farmer Name"
        Me.txtAccountName.Name = "txtAccountName"
        Me.txtAccountName.Location = New System.Drawing.Point(210, 102)
        Me.txtAccountName.Size = New System.Drawing.Size(260, 22)
        Me.txtAccountName.TabIndex = 2
        Me.Label3.Name = "Label3"
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(20, 137)
        Me.Label3.Text = "Name In Regional Language"
        Me.txtPrintName.Name = "txtPrintName"
        Me.txtPrintName.Location = New System.Drawing.Point(210, 134)
        Me.txtPrintName.Size = New System.Drawing.Size(260, 22)
        Me.txtPrintName.TabIndex = 3
        Me.Label4.Name = "Label4"
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(20, 169)
        Me.Label4.Text = "Address"
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Location = New System.Drawing.Point(210, 166)
        Me.txtAddress.Size = New System.Drawing.Size(260, 22)
        Me.txtAddress.TabIndex = 4
        Me.Label5.Name = "Label5"
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(20, 201)
        Me.Label5.Text = "City / Village"
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Location = New System.Drawing.Point(210, 198)
        Me.txtCity.Size = New System.Drawing.Size(260, 22)
        Me.txtCity.TabIndex = 5
        Me.Label6.Name = "Label6"
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(20, 233)
        Me.Label6.Text = "Mobile"
        Me.txtMobile.Name = "txtMobile"
        Me.txtMobile.Location = New System.Drawing.Point(210, 230)
        Me.txtMobile.Size = New System.Drawing.Size(260, 22)
        Me.txtMobile.TabIndex = 6
        Me.Label7.Name = "Label7"
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(20, 265)
        Me.Label7.Text = "Opening Balance"
        Me.txtOPBal.Name = "txtOPBal"
        Me.txtOPBal.Location = New System.Drawing.Point(210, 262)
        Me.txtOPBal.Size = New System.Drawing.Size(260, 22)
        Me.txtOPBal.TabIndex = 7
        Me.Label8.Name = "Label8"
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(20, 297)
        Me.Label8.Text = "Age"
        Me.txtAge.Name = "txtAge"
        Me.txtAge.Location = New System.Drawing.Point(210, 294)
        Me.txtAge.Size = New System.Drawing.Size(260, 22)
        Me.txtAge.TabIndex = 8
        Me.Label9.Name = "Label9"
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(20, 329)
        Me.Label9.Text = "Gender"
        Me.cboGender.Name = "cboGender"
        Me.cboGender.Items.AddRange(New Object() {"Male", "Female"})
        Me.cboGender.Location = New System.Drawing.Point(210, 326)
        Me.cboGender.Size = New System.Drawing.Size(260, 22)
        Me.cboGender.TabIndex = 9
        Me.Label10.Name = "Label10"
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(20, 361)
        Me.Label10.Text = "Caste"
        Me.txtCaste.Name = "txtCaste"
        Me.txtCaste.Location = New System.Drawing.Point(210, 358)
        Me.txtCaste.Size = New System.Drawing.Size(260, 22)
        Me.txtCaste.TabIndex = 10
        Me.Label11.Name = "Label11"
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(20, 393)
        Me.Label11.Text = "Bonus"
        Me.txtCommissionPercentage.Name = "txtCommissionPercentage"
        Me.txtCommissionPercentage.Location = New System.Drawing.Point(210, 390)
        Me.txtCommissionPercentage.Size = New System.Drawing.Size(260, 22)
        Me.txtCommissionPercentage.TabIndex = 11
        Me.optPercentage.Name = "optPercentage"
        Me.optPercentage.Location = New System.Drawing.Point(476, 390)
        Me.optPercentage.Size = New System.Drawing.Size(40, 22)
        Me.optPercentage.TabIndex = 12
        Me.optPercentage.Text = "%"
        Me.optPerLtr.Name = "optPerLtr"
        Me.optPerLtr.Location = New System.Drawing.Point(520, 390)
        Me.optPerLtr.Size = New System.Drawing.Size(70, 22)
        Me.optPerLtr.TabIndex = 13
        Me.optPerLtr.Text = "Per Ltr"
        Me.chkDeActivate.Name = "chkDeActivate"
        Me.chkDeActivate.AutoSize = True
        Me.chkDeActivate.Location = New System.Drawing.Point(210, 422)
        Me.chkDeActivate.TabIndex = 14
        Me.chkDeActivate.Text = "De-Activate"
        Me.Label12.Name = "Label12"
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(540, 73)
        Me.Label12.Text = "BM Rate"
        Me.txtBM.Name = "txtBM"
        Me.txtBM.Location = New System.Drawing.Point(660, 70)
        Me.txtBM.Size = New System.Drawing.Size(120, 22)
        Me.txtBM.TabIndex = 15
        Me.cboPerBM.Name = "cboPerBM"
        Me.cboPerBM.Location = New System.Drawing.Point(786, 70)
        Me.cboPerBM.Size = New System.Drawing.Size(70, 22)
        Me.cboPerBM.TabIndex = 16
        Me.cboPerBM.Items.AddRange(New Object() {"Fat", "Ltr"})
        Me.Label13.Name = "Label13"
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(540, 105)
        Me.Label13.Text = "CM Rate"
        Me.txtCM.Name = "txtCM"
        Me.txtCM.Location = New System.Drawing.Point(660, 102)
        Me.txtCM.Size = New System.Drawing.Size(120, 22)
        Me.txtCM.TabIndex = 17
        Me.cboPerCM.Name = "cboPerCM"
        Me.cboPerCM.Location = New System.Drawing.Point(786, 102)
        Me.cboPerCM.Size = New System.Drawing.Size(70, 22)
        Me.cboPerCM.TabIndex = 18
        Me.cboPerCM.Items.AddRange(New Object() {"Fat", "Ltr"})
        Me.Label14.Name = "Label14"
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(540, 137)
        Me.Label14.Text = "BM CLR"
        Me.txtBMCLR.Name = "txtBMCLR"
        Me.txtBMCLR.Location = New System.Drawing.Point(660, 134)
        Me.txtBMCLR.Size = New System.Drawing.Size(120, 22)
        Me.txtBMCLR.TabIndex = 19
        Me.Label15.Name = "Label15"
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(540, 169)
        Me.Label15.Text = "CM CLR"
        Me.txtCMCLR.Name = "txtCMCLR"
        Me.txtCMCLR.Location = New System.Drawing.Point(660, 166)
        Me.txtCMCLR.Size = New System.Drawing.Size(120, 22)
        Me.txtCMCLR.TabIndex = 20
        Me.Label16.Name = "Label16"
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(540, 201)
        Me.Label16.Text = "Bank"
        Me.txtBankName.Name = "txtBankName"
        Me.txtBankName.Location = New System.Drawing.Point(660, 198)
        Me.txtBankName.Size = New System.Drawing.Size(120, 22)
        Me.txtBankName.TabIndex = 21
        Me.Label17.Name = "Label17"
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(540, 233)
        Me.Label17.Text = "Bank Account No."
        Me.txtAccountNo.Name = "txtAccountNo"
        Me.txtAccountNo.Location = New System.Drawing.Point(660, 230)
        Me.txtAccountNo.Size = New System.Drawing.Size(120, 22)
        Me.txtAccountNo.TabIndex = 22
        Me.Label18.Name = "Label18"
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(540, 265)
        Me.Label18.Text = "IFSC Code"
        Me.txtIFSCCode.Name = "txtIFSCCode"
        Me.txtIFSCCode.Location = New System.Drawing.Point(660, 262)
        Me.txtIFSCCode.Size = New System.Drawing.Size(120, 22)
        Me.txtIFSCCode.TabIndex = 23
        Me.Label19.Name = "Label19"
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(540, 297)
        Me.Label19.Text = "MICR Code"
        Me.txtMICRCode.Name = "txtMICRCode"
        Me.txtMICRCode.Location = New System.Drawing.Point(660, 294)
        Me.txtMICRCode.Size = New System.Drawing.Size(120, 22)
        Me.txtMICRCode.TabIndex = 24
        Me.Label20.Name = "Label20"
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(540, 329)
        Me.Label20.Text = "ID Proof Card No."
        Me.txtIDCardNo.Name = "txtIDCardNo"
        Me.txtIDCardNo.Location = New System.Drawing.Point(660, 326)
        Me.txtIDCardNo.Size = New System.Drawing.Size(120, 22)
        Me.txtIDCardNo.TabIndex = 25
        Me.Label21.Name = "Label21"
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(540, 361)
        Me.Label21.Text = "Photo Path"
        Me.txtPhoto.Name = "txtPhoto"
        Me.txtPhoto.Location = New System.Drawing.Point(660, 358)
        Me.txtPhoto.Size = New System.Drawing.Size(120, 22)
        Me.txtPhoto.TabIndex = 26
        Me.cmdPhoto.Name = "cmdPhoto"
        Me.cmdPhoto.Location = New System.Drawing.Point(786, 358)
        Me.cmdPhoto.Size = New System.Drawing.Size(30, 22)
        Me.cmdPhoto.TabIndex = 27
        Me.cmdPhoto.Text = "..."
        Me.ImgPhoto.Name = "ImgPhoto"
        Me.ImgPhoto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ImgPhoto.Location = New System.Drawing.Point(880, 70)
        Me.ImgPhoto.Size = New System.Drawing.Size(140, 160)
        Me.ImgPhoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.txtAccountID.Name = "txtAccountID"
        Me.txtAccountID.Location = New System.Drawing.Point(880, 240)
        Me.txtAccountID.Size = New System.Drawing.Size(60, 22)
        Me.txtAccountID.Visible = False
        '
        'frmAccount
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1044, 480)
        Me.Panel1.Controls.Add(Me.lblHeader)
        Me.Panel1.Controls.Add(Me.cmdNew)
        Me.Panel1.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtPartyCode)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtAccountName)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtPrintName)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtAddress)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtCity)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtMobile)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtOPBal)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtAge)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.cboGender)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtCaste)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txtCommissionPercentage)
        Me.Controls.Add(Me.optPercentage)
        Me.Controls.Add(Me.optPerLtr)
        Me.Controls.Add(Me.chkDeActivate)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txtBM)
        Me.Controls.Add(Me.cboPerBM)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.txtCM)
        Me.Controls.Add(Me.cboPerCM)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.txtBMCLR)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.txtCMCLR)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.txtBankName)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.txtAccountNo)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.txtIFSCCode)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.txtMICRCode)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.txtIDCardNo)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.txtPhoto)
        Me.Controls.Add(Me.cmdPhoto)
        Me.Controls.Add(Me.ImgPhoto)
        Me.Controls.Add(Me.txtAccountID)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "frmAccount"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "frmAccount"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend Panel1 As System.Windows.Forms.Panel
    Friend lblHeader As System.Windows.Forms.Label
    Friend WithEvents cmdNew As System.Windows.Forms.Button
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend Label1 As System.Windows.Forms.Label
    Friend txtPartyCode As System.Windows.Forms.TextBox
    Friend Label2 As System.Windows.Forms.Label
    Friend txtAccountName As System.Windows.Forms.TextBox
    Friend Label3 As System.Windows.Forms.Label
    Friend txtPrintName As System.Windows.Forms.TextBox
    Friend Label4 As System.Windows.Forms.Label
    Friend txtAddress As System.Windows.Forms.TextBox
    Friend Label5 As System.Windows.Forms.Label
    Friend txtCity As System.Windows.Forms.TextBox
    Friend Label6 As System.Windows.Forms.Label
    Friend txtMobile As System.Windows.Forms.TextBox
    Friend Label7 As System.Windows.Forms.Label
    Friend txtOPBal As System.Windows.Forms.TextBox
    Friend Label8 As System.Windows.Forms.Label
    Friend txtAge As System.Windows.Forms.TextBox
    Friend Label9 As System.Windows.Forms.Label
    Friend cboGender As System.Windows.Forms.ComboBox
    Friend Label10 As System.Windows.Forms.Label
    Friend txtCaste As System.Windows.Forms.TextBox
    Friend Label11 As System.Windows.Forms.Label
    Friend txtCommissionPercentage As System.Windows.Forms.TextBox
    Friend optPercentage As System.Windows.Forms.RadioButton
    Friend optPerLtr As System.Windows.Forms.RadioButton
    Friend chkDeActivate As System.Windows.Forms.CheckBox
    Friend Label12 As System.Windows.Forms.Label
    Friend txtBM As System.Windows.Forms.TextBox
    Friend cboPerBM As System.Windows.Forms.ComboBox
    Friend Label13 As System.Windows.Forms.Label
    Friend txtCM As System.Windows.Forms.TextBox
    Friend cboPerCM As System.Windows.Forms.ComboBox
    Friend Label14 As System.Windows.Forms.Label
    Friend txtBMCLR As System.Windows.Forms.TextBox
    Friend Label15 As System.Windows.Forms.Label
    Friend txtCMCLR As System.Windows.Forms.TextBox
    Friend Label16 As System.Windows.Forms.Label
    Friend txtBankName As System.Windows.Forms.TextBox
    Friend Label17 As System.Windows.Forms.Label
    Friend txtAccountNo As System.Windows.Forms.TextBox
    Friend Label18 As System.Windows.Forms.Label
    Friend txtIFSCCode As System.Windows.Forms.TextBox
    Friend Label19 As System.Windows.Forms.Label
    Friend txtMICRCode As System.Windows.Forms.TextBox
    Friend Label20 As System.Windows.Forms.Label
    Friend txtIDCardNo As System.Windows.Forms.TextBox
    Friend Label21 As System.Windows.Forms.Label
    Friend txtPhoto As System.Windows.Forms.TextBox
    Friend WithEvents cmdPhoto As System.Windows.Forms.Button
    Friend ImgPhoto As System.Windows.Forms.PictureBox
    Friend txtAccountID As System.Windows.Forms.TextBox
    Friend OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
End Class
