Partial Class frmOptions
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOptions))
        Me.lblHeader = New System.Windows.Forms.Label
        Me.LineShape3 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.LineShape4 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.chkAutoBMCM = New System.Windows.Forms.CheckBox
        Me.chkWhatsapp = New System.Windows.Forms.CheckBox
        Me.chkOT2 = New System.Windows.Forms.CheckBox
        Me.chkChangeRate = New System.Windows.Forms.CheckBox
        Me.chkOT6 = New System.Windows.Forms.CheckBox
        Me.chkPickWeight = New System.Windows.Forms.CheckBox
        Me.chkOT5 = New System.Windows.Forms.CheckBox
        Me.chkOT4 = New System.Windows.Forms.CheckBox
        Me.chkAskForBillPrinting = New System.Windows.Forms.CheckBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.chkRoundOffSalePurchase = New System.Windows.Forms.CheckBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.cboBalancePrint = New System.Windows.Forms.ComboBox
        Me.chkHidePrice = New System.Windows.Forms.CheckBox
        Me.chkLockEntryNo = New System.Windows.Forms.CheckBox
        Me.chkIgnoreDecimal = New System.Windows.Forms.CheckBox
        Me.chkClassicalPrinting = New System.Windows.Forms.CheckBox
        Me.chkPurchaseRegisterDetailed = New System.Windows.Forms.CheckBox
        Me.chkOT1 = New System.Windows.Forms.CheckBox
        Me.chkMilkRateFromOptions = New System.Windows.Forms.CheckBox
        Me.chkPartyLastPrice = New System.Windows.Forms.CheckBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtBillFooter3 = New System.Windows.Forms.TextBox
        Me.txtBillFooter2 = New System.Windows.Forms.TextBox
        Me.txtMaintainBillingDetails = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtBillFooter4 = New System.Windows.Forms.TextBox
        Me.txtAdditionPerLiter = New System.Windows.Forms.TextBox
        Me.txtFarmerCommissionRate = New System.Windows.Forms.TextBox
        Me.txtDefaultSNFAdditionCow = New System.Windows.Forms.TextBox
        Me.txtDefaultSNFAddition = New System.Windows.Forms.TextBox
        Me.chkPostBilling = New System.Windows.Forms.CheckBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.cboInputMethod = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.cboCowMilkPurchaseSet = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboBuffaloMilkPurchaseSet = New System.Windows.Forms.ComboBox
        Me.cmdUpdate = New System.Windows.Forms.Button
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.txtLtrKg = New System.Windows.Forms.TextBox
        Me.txtCutRs = New System.Windows.Forms.TextBox
        Me.txtMinFat = New System.Windows.Forms.TextBox
        Me.lblSNF = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.txtCSnfInterval = New System.Windows.Forms.TextBox
        Me.txtCSnfMax = New System.Windows.Forms.TextBox
        Me.txtCSnfMin = New System.Windows.Forms.TextBox
        Me.txtBSNFInterval = New System.Windows.Forms.TextBox
        Me.txtBSNFMax = New System.Windows.Forms.TextBox
        Me.txtBSNFMin = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtCFatInterval = New System.Windows.Forms.TextBox
        Me.txtCFatMax = New System.Windows.Forms.TextBox
        Me.txtCFatMin = New System.Windows.Forms.TextBox
        Me.txtBFatInterval = New System.Windows.Forms.TextBox
        Me.txtBFatMax = New System.Windows.Forms.TextBox
        Me.txtBFatMin = New System.Windows.Forms.TextBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.ShapeContainer2 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.LineShape9 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape7 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape6 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape5 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.chkStockSalePrinting = New System.Windows.Forms.CheckBox
        Me.lblCrystalReport = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.cboOT10 = New System.Windows.Forms.ComboBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.cboWeightTag = New System.Windows.Forms.ComboBox
        Me.cboComPortWeight = New System.Windows.Forms.ComboBox
        Me.cboMilkFatMachine = New System.Windows.Forms.ComboBox
        Me.cboOT7 = New System.Windows.Forms.ComboBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.txtCowMilkRate = New System.Windows.Forms.TextBox
        Me.txtBuffaloMilkRate = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.txtSaleSNF = New System.Windows.Forms.TextBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.txtPurchaseSNF = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.cboGetCowMilkRates = New System.Windows.Forms.ComboBox
        Me.cboGetBuffaloMilkRates = New System.Windows.Forms.ComboBox
        Me.cboGetMilkRates = New System.Windows.Forms.ComboBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.ShapeContainer3 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.LineShape10 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape8 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Label23 = New System.Windows.Forms.Label
        Me.cmdClose = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblHeader
        '
        Me.lblHeader.AutoSize = True
        Me.lblHeader.BackColor = System.Drawing.Color.White
        Me.lblHeader.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblHeader.Font = New System.Drawing.Font("Franklin Gothic Heavy", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblHeader.Location = New System.Drawing.Point(82, 16)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(119, 30)
        Me.lblHeader.TabIndex = 5
        Me.lblHeader.Text = "SETTINGS"
        Me.lblHeader.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LineShape3
        '
        Me.LineShape3.Name = "LineShape3"
        Me.LineShape3.X1 = 83
        Me.LineShape3.X2 = 206
        Me.LineShape3.Y1 = 47
        Me.LineShape3.Y2 = 47
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape4, Me.LineShape2, Me.LineShape1, Me.LineShape3})
        Me.ShapeContainer1.Size = New System.Drawing.Size(1044, 562)
        Me.ShapeContainer1.TabIndex = 6
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape4
        '
        Me.LineShape4.Name = "LineShape4"
        Me.LineShape4.X1 = 322
        Me.LineShape4.X2 = 322
        Me.LineShape4.Y1 = 4
        Me.LineShape4.Y2 = 275
        '
        'LineShape2
        '
        Me.LineShape2.Name = "LineShape2"
        Me.LineShape2.X1 = 83
        Me.LineShape2.X2 = 206
        Me.LineShape2.Y1 = 59
        Me.LineShape2.Y2 = 59
        '
        'LineShape1
        '
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 83
        Me.LineShape1.X2 = 206
        Me.LineShape1.Y1 = 53
        Me.LineShape1.Y2 = 53
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.chkAutoBMCM)
        Me.Panel1.Controls.Add(Me.chkWhatsapp)
        Me.Panel1.Controls.Add(Me.chkOT2)
        Me.Panel1.Controls.Add(Me.chkChangeRate)
        Me.Panel1.Controls.Add(Me.chkLockEntryNo)
        Me.Panel1.Controls.Add(Me.chkOT6)
        Me.Panel1.Controls.Add(Me.chkPickWeight)
        Me.Panel1.Controls.Add(Me.chkOT5)
        Me.Panel1.Controls.Add(Me.chkOT4)
        Me.Panel1.Controls.Add(Me.chkAskForBillPrinting)
        Me.Panel1.Location = New System.Drawing.Point(20, 89)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(293, 188)
        Me.Panel1.TabIndex = 7
        '
        'chkAutoBMCM
        '
        Me.chkAutoBMCM.AutoSize = True
        Me.chkAutoBMCM.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAutoBMCM.Location = New System.Drawing.Point(200, 153)
        Me.chkAutoBMCM.Name = "chkAutoBMCM"
        Me.chkAutoBMCM.Size = New System.Drawing.Size(85, 17)
        Me.chkAutoBMCM.TabIndex = 11
        Me.chkAutoBMCM.Text = "Auto BM/CM"
        Me.chkAutoBMCM.UseVisualStyleBackColor = True
        '
        'chkWhatsapp
        '
        Me.chkWhatsapp.AutoSize = True
        Me.chkWhatsapp.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkWhatsapp.Location = New System.Drawing.Point(214, 3)
        Me.chkWhatsapp.Name = "chkWhatsapp"
        Me.chkWhatsapp.Size = New System.Drawing.Size(75, 17)
        Me.chkWhatsapp.TabIndex = 9
        Me.chkWhatsapp.Text = "Whatsapp"
        Me.chkWhatsapp.UseVisualStyleBackColor = True
        '
        'chkOT2
        '
        Me.chkOT2.AutoSize = True
        Me.chkOT2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOT2.Location = New System.Drawing.Point(159, 3)
        Me.chkOT2.Name = "chkOT2"
        Me.chkOT2.Size = New System.Drawing.Size(48, 17)
        Me.chkOT2.TabIndex = 8
        Me.chkOT2.Text = "Print"
        Me.chkOT2.UseVisualStyleBackColor = True
        '
        'chkChangeRate
        '
        Me.chkChangeRate.AutoSize = True
        Me.chkChangeRate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkChangeRate.Location = New System.Drawing.Point(4, 128)
        Me.chkChangeRate.Name = "chkChangeRate"
        Me.chkChangeRate.Size = New System.Drawing.Size(183, 17)
        Me.chkChangeRate.TabIndex = 7
        Me.chkChangeRate.Text = "Can Change Rates at Entry Time"
        Me.chkChangeRate.UseVisualStyleBackColor = True
        '
        'chkOT6
        '
        Me.chkOT6.AutoSize = True
        Me.chkOT6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOT6.Location = New System.Drawing.Point(4, 103)
        Me.chkOT6.Name = "chkOT6"
        Me.chkOT6.Size = New System.Drawing.Size(190, 17)
        Me.chkOT6.TabIndex = 6
        Me.chkOT6.Text = "Calculate S.N.F. [%]  From C.L.R."
        Me.chkOT6.UseVisualStyleBackColor = True
        '
        'chkPickWeight
        '
        Me.chkPickWeight.AutoSize = True
        Me.chkPickWeight.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPickWeight.Location = New System.Drawing.Point(4, 78)
        Me.chkPickWeight.Name = "chkPickWeight"
        Me.chkPickWeight.Size = New System.Drawing.Size(203, 17)
        Me.chkPickWeight.TabIndex = 5
        Me.chkPickWeight.Text = "Pick Weight Automatically From Scale"
        Me.chkPickWeight.UseVisualStyleBackColor = True
        '
        'chkOT5
        '
        Me.chkOT5.AutoSize = True
        Me.chkOT5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOT5.Location = New System.Drawing.Point(4, 53)
        Me.chkOT5.Name = "chkOT5"
        Me.chkOT5.Size = New System.Drawing.Size(232, 17)
        Me.chkOT5.TabIndex = 4
        Me.chkOT5.Text = "Pick FAT && SNF from Machine Automatically"
        Me.chkOT5.UseVisualStyleBackColor = True
        '
        'chkOT4
        '
        Me.chkOT4.AutoSize = True
        Me.chkOT4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOT4.Location = New System.Drawing.Point(4, 28)
        Me.chkOT4.Name = "chkOT4"
        Me.chkOT4.Size = New System.Drawing.Size(221, 17)
        Me.chkOT4.TabIndex = 2
        Me.chkOT4.Text = "Send Slip Directly to Printer [No Preview]"
        Me.chkOT4.UseVisualStyleBackColor = True
        '
        'chkAskForBillPrinting
        '
        Me.chkAskForBillPrinting.AutoSize = True
        Me.chkAskForBillPrinting.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAskForBillPrinting.Location = New System.Drawing.Point(4, 3)
        Me.chkAskForBillPrinting.Name = "chkAskForBillPrinting"
        Me.chkAskForBillPrinting.Size = New System.Drawing.Size(133, 17)
        Me.chkAskForBillPrinting.TabIndex = 0
        Me.chkAskForBillPrinting.Text = "Askbefore Slip Printing"
        Me.chkAskForBillPrinting.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.chkRoundOffSalePurchase)
        Me.Panel2.Controls.Add(Me.Label45)
        Me.Panel2.Controls.Add(Me.cboBalancePrint)
        Me.Panel2.Controls.Add(Me.chkHidePrice)
        Me.Panel2.Controls.Add(Me.chkIgnoreDecimal)
        Me.Panel2.Controls.Add(Me.chkClassicalPrinting)
        Me.Panel2.Controls.Add(Me.chkPurchaseRegisterDetailed)
        Me.Panel2.Controls.Add(Me.chkOT1)
        Me.Panel2.Controls.Add(Me.chkMilkRateFromOptions)
        Me.Panel2.Controls.Add(Me.chkPartyLastPrice)
        Me.Panel2.Controls.Add(Me.Label13)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.Label11)
        Me.Panel2.Controls.Add(Me.txtBillFooter3)
        Me.Panel2.Controls.Add(Me.txtBillFooter2)
        Me.Panel2.Controls.Add(Me.txtMaintainBillingDetails)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.txtBillFooter4)
        Me.Panel2.Controls.Add(Me.txtAdditionPerLiter)
        Me.Panel2.Controls.Add(Me.txtFarmerCommissionRate)
        Me.Panel2.Controls.Add(Me.txtDefaultSNFAdditionCow)
        Me.Panel2.Controls.Add(Me.txtDefaultSNFAddition)
        Me.Panel2.Controls.Add(Me.chkPostBilling)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.cboInputMethod)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.cboCowMilkPurchaseSet)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.cboBuffaloMilkPurchaseSet)
        Me.Panel2.Location = New System.Drawing.Point(328, 1)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(578, 276)
        Me.Panel2.TabIndex = 8
        '
        'chkRoundOffSalePurchase
        '
        Me.chkRoundOffSalePurchase.AutoSize = True
        Me.chkRoundOffSalePurchase.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRoundOffSalePurchase.Location = New System.Drawing.Point(395, 99)
        Me.chkRoundOffSalePurchase.Name = "chkRoundOffSalePurchase"
        Me.chkRoundOffSalePurchase.Size = New System.Drawing.Size(182, 17)
        Me.chkRoundOffSalePurchase.TabIndex = 12
        Me.chkRoundOffSalePurchase.Text = "Auto Round Off Sale && Purchase"
        Me.chkRoundOffSalePurchase.UseVisualStyleBackColor = True
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(469, 213)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(99, 13)
        Me.Label45.TabIndex = 48
        Me.Label45.Text = "Balance Print As on"
        '
        'cboBalancePrint
        '
        Me.cboBalancePrint.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBalancePrint.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBalancePrint.FormattingEnabled = True
        Me.cboBalancePrint.Items.AddRange(New Object() {"Dr/Cr", "+/-"})
        Me.cboBalancePrint.Location = New System.Drawing.Point(463, 229)
        Me.cboBalancePrint.Name = "cboBalancePrint"
        Me.cboBalancePrint.Size = New System.Drawing.Size(109, 21)
        Me.cboBalancePrint.TabIndex = 47
        '
        'chkHidePrice
        '
        Me.chkHidePrice.AutoSize = True
        Me.chkHidePrice.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkHidePrice.Location = New System.Drawing.Point(419, 256)
        Me.chkHidePrice.Name = "chkHidePrice"
        Me.chkHidePrice.Size = New System.Drawing.Size(153, 17)
        Me.chkHidePrice.TabIndex = 46
        Me.chkHidePrice.Text = "Hide Milk Rate In Purchase"
        Me.chkHidePrice.UseVisualStyleBackColor = True
        '
        'chkLockEntryNo
        '
        Me.chkLockEntryNo.AutoSize = True
        Me.chkLockEntryNo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLockEntryNo.Location = New System.Drawing.Point(4, 153)
        Me.chkLockEntryNo.Name = "chkLockEntryNo"
        Me.chkLockEntryNo.Size = New System.Drawing.Size(151, 17)
        Me.chkLockEntryNo.TabIndex = 45
        Me.chkLockEntryNo.Text = "Lock Entry No. all Voucher"
        Me.chkLockEntryNo.UseVisualStyleBackColor = True
        '
        'chkIgnoreDecimal
        '
        Me.chkIgnoreDecimal.AutoSize = True
        Me.chkIgnoreDecimal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkIgnoreDecimal.Location = New System.Drawing.Point(255, 209)
        Me.chkIgnoreDecimal.Name = "chkIgnoreDecimal"
        Me.chkIgnoreDecimal.Size = New System.Drawing.Size(207, 17)
        Me.chkIgnoreDecimal.TabIndex = 43
        Me.chkIgnoreDecimal.Text = "Ignore Decimal points in milk purchase"
        Me.chkIgnoreDecimal.UseVisualStyleBackColor = True
        '
        'chkClassicalPrinting
        '
        Me.chkClassicalPrinting.AutoSize = True
        Me.chkClassicalPrinting.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkClassicalPrinting.Location = New System.Drawing.Point(255, 190)
        Me.chkClassicalPrinting.Name = "chkClassicalPrinting"
        Me.chkClassicalPrinting.Size = New System.Drawing.Size(184, 17)
        Me.chkClassicalPrinting.TabIndex = 42
        Me.chkClassicalPrinting.Text = "Use Classical Printing Technology"
        Me.chkClassicalPrinting.UseVisualStyleBackColor = True
        '
        'chkPurchaseRegisterDetailed
        '
        Me.chkPurchaseRegisterDetailed.AutoSize = True
        Me.chkPurchaseRegisterDetailed.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPurchaseRegisterDetailed.Location = New System.Drawing.Point(255, 171)
        Me.chkPurchaseRegisterDetailed.Name = "chkPurchaseRegisterDetailed"
        Me.chkPurchaseRegisterDetailed.Size = New System.Drawing.Size(202, 17)
        Me.chkPurchaseRegisterDetailed.TabIndex = 41
        Me.chkPurchaseRegisterDetailed.Text = "Show Purchase Register With Details"
        Me.chkPurchaseRegisterDetailed.UseVisualStyleBackColor = True
        '
        'chkOT1
        '
        Me.chkOT1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOT1.Location = New System.Drawing.Point(255, 137)
        Me.chkOT1.Name = "chkOT1"
        Me.chkOT1.Size = New System.Drawing.Size(159, 32)
        Me.chkOT1.TabIndex = 40
        Me.chkOT1.Text = "Automatically select last Fat%, CLR% etc."
        Me.chkOT1.UseVisualStyleBackColor = True
        '
        'chkMilkRateFromOptions
        '
        Me.chkMilkRateFromOptions.AutoSize = True
        Me.chkMilkRateFromOptions.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMilkRateFromOptions.Location = New System.Drawing.Point(255, 118)
        Me.chkMilkRateFromOptions.Name = "chkMilkRateFromOptions"
        Me.chkMilkRateFromOptions.Size = New System.Drawing.Size(159, 17)
        Me.chkMilkRateFromOptions.TabIndex = 39
        Me.chkMilkRateFromOptions.Text = "Get Milk Rates from Options"
        Me.chkMilkRateFromOptions.UseVisualStyleBackColor = True
        '
        'chkPartyLastPrice
        '
        Me.chkPartyLastPrice.AutoSize = True
        Me.chkPartyLastPrice.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPartyLastPrice.Location = New System.Drawing.Point(255, 99)
        Me.chkPartyLastPrice.Name = "chkPartyLastPrice"
        Me.chkPartyLastPrice.Size = New System.Drawing.Size(137, 17)
        Me.chkPartyLastPrice.TabIndex = 38
        Me.chkPartyLastPrice.Text = "Show Party's Last Price"
        Me.chkPartyLastPrice.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(362, 50)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(96, 13)
        Me.Label13.TabIndex = 37
        Me.Label13.Text = "Cow Milk SNF Rate"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(232, 50)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(93, 13)
        Me.Label12.TabIndex = 36
        Me.Label12.Text = "Cow Milk Fat Rate"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(355, 9)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(117, 13)
        Me.Label11.TabIndex = 35
        Me.Label11.Text = "Buffalow Milk SNF Rate"
        '
        'txtBillFooter3
        '
        Me.txtBillFooter3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBillFooter3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBillFooter3.Location = New System.Drawing.Point(350, 66)
        Me.txtBillFooter3.Name = "txtBillFooter3"
        Me.txtBillFooter3.Size = New System.Drawing.Size(124, 21)
        Me.txtBillFooter3.TabIndex = 34
        Me.txtBillFooter3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBillFooter2
        '
        Me.txtBillFooter2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBillFooter2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBillFooter2.Location = New System.Drawing.Point(220, 66)
        Me.txtBillFooter2.Name = "txtBillFooter2"
        Me.txtBillFooter2.Size = New System.Drawing.Size(124, 21)
        Me.txtBillFooter2.TabIndex = 33
        Me.txtBillFooter2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMaintainBillingDetails
        '
        Me.txtMaintainBillingDetails.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMaintainBillingDetails.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMaintainBillingDetails.Location = New System.Drawing.Point(350, 24)
        Me.txtMaintainBillingDetails.Name = "txtMaintainBillingDetails"
        Me.txtMaintainBillingDetails.Size = New System.Drawing.Size(124, 21)
        Me.txtMaintainBillingDetails.TabIndex = 32
        Me.txtMaintainBillingDetails.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(226, 9)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(114, 13)
        Me.Label10.TabIndex = 31
        Me.Label10.Text = "Buffalow Milk Fat Rate"
        '
        'txtBillFooter4
        '
        Me.txtBillFooter4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBillFooter4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBillFooter4.Location = New System.Drawing.Point(220, 24)
        Me.txtBillFooter4.Name = "txtBillFooter4"
        Me.txtBillFooter4.Size = New System.Drawing.Size(124, 21)
        Me.txtBillFooter4.TabIndex = 30
        Me.txtBillFooter4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAdditionPerLiter
        '
        Me.txtAdditionPerLiter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAdditionPerLiter.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAdditionPerLiter.Location = New System.Drawing.Point(177, 223)
        Me.txtAdditionPerLiter.Name = "txtAdditionPerLiter"
        Me.txtAdditionPerLiter.Size = New System.Drawing.Size(63, 21)
        Me.txtAdditionPerLiter.TabIndex = 29
        Me.txtAdditionPerLiter.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtFarmerCommissionRate
        '
        Me.txtFarmerCommissionRate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFarmerCommissionRate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFarmerCommissionRate.Location = New System.Drawing.Point(177, 196)
        Me.txtFarmerCommissionRate.Name = "txtFarmerCommissionRate"
        Me.txtFarmerCommissionRate.Size = New System.Drawing.Size(63, 21)
        Me.txtFarmerCommissionRate.TabIndex = 28
        Me.txtFarmerCommissionRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDefaultSNFAdditionCow
        '
        Me.txtDefaultSNFAdditionCow.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDefaultSNFAdditionCow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDefaultSNFAdditionCow.Location = New System.Drawing.Point(177, 162)
        Me.txtDefaultSNFAdditionCow.Name = "txtDefaultSNFAdditionCow"
        Me.txtDefaultSNFAdditionCow.Size = New System.Drawing.Size(63, 21)
        Me.txtDefaultSNFAdditionCow.TabIndex = 27
        Me.txtDefaultSNFAdditionCow.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDefaultSNFAddition
        '
        Me.txtDefaultSNFAddition.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDefaultSNFAddition.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDefaultSNFAddition.Location = New System.Drawing.Point(177, 136)
        Me.txtDefaultSNFAddition.Name = "txtDefaultSNFAddition"
        Me.txtDefaultSNFAddition.Size = New System.Drawing.Size(63, 21)
        Me.txtDefaultSNFAddition.TabIndex = 26
        Me.txtDefaultSNFAddition.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chkPostBilling
        '
        Me.chkPostBilling.AutoSize = True
        Me.chkPostBilling.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPostBilling.Location = New System.Drawing.Point(17, 250)
        Me.chkPostBilling.Name = "chkPostBilling"
        Me.chkPostBilling.Size = New System.Drawing.Size(381, 17)
        Me.chkPostBilling.TabIndex = 12
        Me.chkPostBilling.Text = "Post Milk Purchase Entry to Ledger at the time of making billl after 10 days"
        Me.chkPostBilling.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(14, 226)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(148, 13)
        Me.Label9.TabIndex = 11
        Me.Label9.Text = "Addition (Rs.) Per Ltr. In Sale"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(14, 199)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(165, 13)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "Commission Per Ltr. From Farmer"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(71, 180)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(104, 14)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "e.g. 0.14 or 0.29 etc."
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(14, 165)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(129, 13)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "SNF Addition Value [Cow]"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(14, 139)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(142, 13)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "SNF Addition Value [Buffalo]"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(14, 102)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Input Method"
        '
        'cboInputMethod
        '
        Me.cboInputMethod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInputMethod.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboInputMethod.FormattingEnabled = True
        Me.cboInputMethod.Items.AddRange(New Object() {"FAT/SNF", "FAT/CLR"})
        Me.cboInputMethod.Location = New System.Drawing.Point(92, 99)
        Me.cboInputMethod.Name = "cboInputMethod"
        Me.cboInputMethod.Size = New System.Drawing.Size(119, 21)
        Me.cboInputMethod.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(14, 69)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Cow Milk"
        '
        'cboCowMilkPurchaseSet
        '
        Me.cboCowMilkPurchaseSet.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCowMilkPurchaseSet.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCowMilkPurchaseSet.FormattingEnabled = True
        Me.cboCowMilkPurchaseSet.Items.AddRange(New Object() {"Set 1", "Set 2", "Set 3", "Set 4", "Set 5", "Set 6", "Set 7", "Set 10", "Set 11", "Set 12", "Set 14", "Set 15", "Set 16", "Set 21", "Set 22", "Set 23", "Set 24", "Set 25", "Set 26", "Set 27", "Set 28", "Set 29", "Set 30"})
        Me.cboCowMilkPurchaseSet.Location = New System.Drawing.Point(86, 66)
        Me.cboCowMilkPurchaseSet.Name = "cboCowMilkPurchaseSet"
        Me.cboCowMilkPurchaseSet.Size = New System.Drawing.Size(125, 21)
        Me.cboCowMilkPurchaseSet.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(117, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Purchase"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(14, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Buffalo Milk"
        '
        'cboBuffaloMilkPurchaseSet
        '
        Me.cboBuffaloMilkPurchaseSet.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBuffaloMilkPurchaseSet.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBuffaloMilkPurchaseSet.FormattingEnabled = True
        Me.cboBuffaloMilkPurchaseSet.Items.AddRange(New Object() {"Set 1", "Set 2", "Set 3", "Set 4", "Set 5", "Set 6", "Set 7", "Set 10", "Set 11", "Set 12", "Set 14", "Set 15", "Set 16", "Set 21", "Set 22", "Set 23", "Set 24", "Set 25", "Set 26", "Set 27", "Set 28", "Set 29", "Set 30"})
        Me.cboBuffaloMilkPurchaseSet.Location = New System.Drawing.Point(86, 24)
        Me.cboBuffaloMilkPurchaseSet.Name = "cboBuffaloMilkPurchaseSet"
        Me.cboBuffaloMilkPurchaseSet.Size = New System.Drawing.Size(125, 21)
        Me.cboBuffaloMilkPurchaseSet.TabIndex = 0
        '
        'cmdUpdate
        '
        Me.cmdUpdate.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmdUpdate.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdUpdate.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdUpdate.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdUpdate.ForeColor = System.Drawing.Color.White
        Me.cmdUpdate.Location = New System.Drawing.Point(938, 51)
        Me.cmdUpdate.Name = "cmdUpdate"
        Me.cmdUpdate.Size = New System.Drawing.Size(94, 69)
        Me.cmdUpdate.TabIndex = 44
        Me.cmdUpdate.Text = "&Apply"
        Me.cmdUpdate.UseVisualStyleBackColor = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label44)
        Me.Panel3.Controls.Add(Me.Label43)
        Me.Panel3.Controls.Add(Me.Label42)
        Me.Panel3.Controls.Add(Me.txtLtrKg)
        Me.Panel3.Controls.Add(Me.txtCutRs)
        Me.Panel3.Controls.Add(Me.txtMinFat)
        Me.Panel3.Controls.Add(Me.lblSNF)
        Me.Panel3.Controls.Add(Me.Label25)
        Me.Panel3.Controls.Add(Me.Label26)
        Me.Panel3.Controls.Add(Me.Label27)
        Me.Panel3.Controls.Add(Me.Label28)
        Me.Panel3.Controls.Add(Me.Label29)
        Me.Panel3.Controls.Add(Me.Label30)
        Me.Panel3.Controls.Add(Me.txtCSnfInterval)
        Me.Panel3.Controls.Add(Me.txtCSnfMax)
        Me.Panel3.Controls.Add(Me.txtCSnfMin)
        Me.Panel3.Controls.Add(Me.txtBSNFInterval)
        Me.Panel3.Controls.Add(Me.txtBSNFMax)
        Me.Panel3.Controls.Add(Me.txtBSNFMin)
        Me.Panel3.Controls.Add(Me.Label22)
        Me.Panel3.Controls.Add(Me.Label21)
        Me.Panel3.Controls.Add(Me.Label20)
        Me.Panel3.Controls.Add(Me.Label19)
        Me.Panel3.Controls.Add(Me.Label18)
        Me.Panel3.Controls.Add(Me.Label17)
        Me.Panel3.Controls.Add(Me.Label16)
        Me.Panel3.Controls.Add(Me.Label15)
        Me.Panel3.Controls.Add(Me.Label14)
        Me.Panel3.Controls.Add(Me.txtCFatInterval)
        Me.Panel3.Controls.Add(Me.txtCFatMax)
        Me.Panel3.Controls.Add(Me.txtCFatMin)
        Me.Panel3.Controls.Add(Me.txtBFatInterval)
        Me.Panel3.Controls.Add(Me.txtBFatMax)
        Me.Panel3.Controls.Add(Me.txtBFatMin)
        Me.Panel3.Controls.Add(Me.PictureBox2)
        Me.Panel3.Controls.Add(Me.ShapeContainer2)
        Me.Panel3.Location = New System.Drawing.Point(20, 431)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(886, 128)
        Me.Panel3.TabIndex = 9
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(747, 82)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(81, 13)
        Me.Label44.TabIndex = 64
        Me.Label44.Text = "Ltrs in 1 KG Milk"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(733, 43)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(118, 13)
        Me.Label43.TabIndex = 63
        Me.Label43.Text = "Cut (Rs) Below this fat "
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(747, 9)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(66, 13)
        Me.Label42.TabIndex = 62
        Me.Label42.Text = "Minimum Fat"
        '
        'txtLtrKg
        '
        Me.txtLtrKg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLtrKg.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLtrKg.Location = New System.Drawing.Point(728, 98)
        Me.txtLtrKg.Name = "txtLtrKg"
        Me.txtLtrKg.Size = New System.Drawing.Size(124, 21)
        Me.txtLtrKg.TabIndex = 61
        Me.txtLtrKg.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCutRs
        '
        Me.txtCutRs.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCutRs.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCutRs.Location = New System.Drawing.Point(728, 59)
        Me.txtCutRs.Name = "txtCutRs"
        Me.txtCutRs.Size = New System.Drawing.Size(124, 21)
        Me.txtCutRs.TabIndex = 60
        Me.txtCutRs.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMinFat
        '
        Me.txtMinFat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMinFat.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMinFat.Location = New System.Drawing.Point(728, 22)
        Me.txtMinFat.Name = "txtMinFat"
        Me.txtMinFat.Size = New System.Drawing.Size(124, 21)
        Me.txtMinFat.TabIndex = 59
        Me.txtMinFat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblSNF
        '
        Me.lblSNF.AutoSize = True
        Me.lblSNF.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSNF.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblSNF.Location = New System.Drawing.Point(537, 9)
        Me.lblSNF.Name = "lblSNF"
        Me.lblSNF.Size = New System.Drawing.Size(32, 18)
        Me.lblSNF.TabIndex = 58
        Me.lblSNF.Text = "SNF"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(471, 30)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(23, 13)
        Me.Label25.TabIndex = 57
        Me.Label25.Text = "Min"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(540, 30)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(27, 13)
        Me.Label26.TabIndex = 56
        Me.Label26.Text = "Max"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(600, 30)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(45, 13)
        Me.Label27.TabIndex = 55
        Me.Label27.Text = "Interval"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(600, 79)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(45, 13)
        Me.Label28.TabIndex = 54
        Me.Label28.Text = "Interval"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(540, 79)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(27, 13)
        Me.Label29.TabIndex = 53
        Me.Label29.Text = "Max"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(471, 79)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(23, 13)
        Me.Label30.TabIndex = 52
        Me.Label30.Text = "Min"
        '
        'txtCSnfInterval
        '
        Me.txtCSnfInterval.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCSnfInterval.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCSnfInterval.Location = New System.Drawing.Point(586, 95)
        Me.txtCSnfInterval.Name = "txtCSnfInterval"
        Me.txtCSnfInterval.Size = New System.Drawing.Size(67, 21)
        Me.txtCSnfInterval.TabIndex = 51
        Me.txtCSnfInterval.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCSnfMax
        '
        Me.txtCSnfMax.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCSnfMax.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCSnfMax.Location = New System.Drawing.Point(519, 95)
        Me.txtCSnfMax.Name = "txtCSnfMax"
        Me.txtCSnfMax.Size = New System.Drawing.Size(67, 21)
        Me.txtCSnfMax.TabIndex = 50
        Me.txtCSnfMax.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCSnfMin
        '
        Me.txtCSnfMin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCSnfMin.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCSnfMin.Location = New System.Drawing.Point(452, 95)
        Me.txtCSnfMin.Name = "txtCSnfMin"
        Me.txtCSnfMin.Size = New System.Drawing.Size(67, 21)
        Me.txtCSnfMin.TabIndex = 49
        Me.txtCSnfMin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBSNFInterval
        '
        Me.txtBSNFInterval.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBSNFInterval.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBSNFInterval.Location = New System.Drawing.Point(586, 46)
        Me.txtBSNFInterval.Name = "txtBSNFInterval"
        Me.txtBSNFInterval.Size = New System.Drawing.Size(67, 21)
        Me.txtBSNFInterval.TabIndex = 48
        Me.txtBSNFInterval.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBSNFMax
        '
        Me.txtBSNFMax.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBSNFMax.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBSNFMax.Location = New System.Drawing.Point(519, 46)
        Me.txtBSNFMax.Name = "txtBSNFMax"
        Me.txtBSNFMax.Size = New System.Drawing.Size(67, 21)
        Me.txtBSNFMax.TabIndex = 47
        Me.txtBSNFMax.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBSNFMin
        '
        Me.txtBSNFMin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBSNFMin.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBSNFMin.Location = New System.Drawing.Point(452, 46)
        Me.txtBSNFMin.Name = "txtBSNFMin"
        Me.txtBSNFMin.Size = New System.Drawing.Size(67, 21)
        Me.txtBSNFMin.TabIndex = 46
        Me.txtBSNFMin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(303, 7)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(30, 18)
        Me.Label22.TabIndex = 45
        Me.Label22.Text = "FAT"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(153, 98)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(28, 13)
        Me.Label21.TabIndex = 44
        Me.Label21.Text = "Cow"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(153, 49)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(41, 13)
        Me.Label20.TabIndex = 43
        Me.Label20.Text = "Buffalo"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(234, 30)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(23, 13)
        Me.Label19.TabIndex = 42
        Me.Label19.Text = "Min"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(303, 30)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(27, 13)
        Me.Label18.TabIndex = 41
        Me.Label18.Text = "Max"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(363, 30)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(45, 13)
        Me.Label17.TabIndex = 40
        Me.Label17.Text = "Interval"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(363, 79)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(45, 13)
        Me.Label16.TabIndex = 39
        Me.Label16.Text = "Interval"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(303, 79)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(27, 13)
        Me.Label15.TabIndex = 38
        Me.Label15.Text = "Max"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(234, 79)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(23, 13)
        Me.Label14.TabIndex = 37
        Me.Label14.Text = "Min"
        '
        'txtCFatInterval
        '
        Me.txtCFatInterval.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCFatInterval.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCFatInterval.Location = New System.Drawing.Point(349, 95)
        Me.txtCFatInterval.Name = "txtCFatInterval"
        Me.txtCFatInterval.Size = New System.Drawing.Size(67, 21)
        Me.txtCFatInterval.TabIndex = 35
        Me.txtCFatInterval.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCFatMax
        '
        Me.txtCFatMax.BackColor = System.Drawing.Color.White
        Me.txtCFatMax.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCFatMax.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCFatMax.Location = New System.Drawing.Point(282, 95)
        Me.txtCFatMax.Name = "txtCFatMax"
        Me.txtCFatMax.Size = New System.Drawing.Size(67, 21)
        Me.txtCFatMax.TabIndex = 34
        Me.txtCFatMax.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCFatMin
        '
        Me.txtCFatMin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCFatMin.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCFatMin.Location = New System.Drawing.Point(215, 95)
        Me.txtCFatMin.Name = "txtCFatMin"
        Me.txtCFatMin.Size = New System.Drawing.Size(67, 21)
        Me.txtCFatMin.TabIndex = 33
        Me.txtCFatMin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBFatInterval
        '
        Me.txtBFatInterval.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBFatInterval.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBFatInterval.Location = New System.Drawing.Point(349, 46)
        Me.txtBFatInterval.Name = "txtBFatInterval"
        Me.txtBFatInterval.Size = New System.Drawing.Size(67, 21)
        Me.txtBFatInterval.TabIndex = 32
        Me.txtBFatInterval.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBFatMax
        '
        Me.txtBFatMax.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBFatMax.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBFatMax.Location = New System.Drawing.Point(282, 46)
        Me.txtBFatMax.Name = "txtBFatMax"
        Me.txtBFatMax.Size = New System.Drawing.Size(67, 21)
        Me.txtBFatMax.TabIndex = 31
        Me.txtBFatMax.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBFatMin
        '
        Me.txtBFatMin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBFatMin.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBFatMin.Location = New System.Drawing.Point(215, 46)
        Me.txtBFatMin.Name = "txtBFatMin"
        Me.txtBFatMin.Size = New System.Drawing.Size(67, 21)
        Me.txtBFatMin.TabIndex = 30
        Me.txtBFatMin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox2
        '
        Me.PictureBox2.Location = New System.Drawing.Point(8, 28)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(130, 83)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 5
        Me.PictureBox2.TabStop = False
        '
        'ShapeContainer2
        '
        Me.ShapeContainer2.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer2.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer2.Name = "ShapeContainer2"
        Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape9, Me.LineShape7, Me.LineShape6, Me.LineShape5})
        Me.ShapeContainer2.Size = New System.Drawing.Size(886, 128)
        Me.ShapeContainer2.TabIndex = 6
        Me.ShapeContainer2.TabStop = False
        '
        'LineShape9
        '
        Me.LineShape9.Name = "LineShape9"
        Me.LineShape9.X1 = 667
        Me.LineShape9.X2 = 667
        Me.LineShape9.Y1 = 13
        Me.LineShape9.Y2 = 116
        '
        'LineShape7
        '
        Me.LineShape7.Name = "LineShape7"
        Me.LineShape7.X1 = 3
        Me.LineShape7.X2 = 883
        Me.LineShape7.Y1 = 126
        Me.LineShape7.Y2 = 126
        '
        'LineShape6
        '
        Me.LineShape6.Name = "LineShape6"
        Me.LineShape6.X1 = 432
        Me.LineShape6.X2 = 432
        Me.LineShape6.Y1 = 16
        Me.LineShape6.Y2 = 119
        '
        'LineShape5
        '
        Me.LineShape5.Name = "LineShape5"
        Me.LineShape5.X1 = 3
        Me.LineShape5.X2 = 883
        Me.LineShape5.Y1 = 0
        Me.LineShape5.Y2 = 0
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.chkStockSalePrinting)
        Me.Panel4.Controls.Add(Me.lblCrystalReport)
        Me.Panel4.Controls.Add(Me.GroupBox1)
        Me.Panel4.Controls.Add(Me.Label40)
        Me.Panel4.Controls.Add(Me.Label39)
        Me.Panel4.Controls.Add(Me.Label38)
        Me.Panel4.Controls.Add(Me.Label37)
        Me.Panel4.Controls.Add(Me.cboWeightTag)
        Me.Panel4.Controls.Add(Me.cboComPortWeight)
        Me.Panel4.Controls.Add(Me.cboMilkFatMachine)
        Me.Panel4.Controls.Add(Me.cboOT7)
        Me.Panel4.Controls.Add(Me.Label36)
        Me.Panel4.Controls.Add(Me.Label35)
        Me.Panel4.Controls.Add(Me.txtCowMilkRate)
        Me.Panel4.Controls.Add(Me.txtBuffaloMilkRate)
        Me.Panel4.Controls.Add(Me.Label34)
        Me.Panel4.Controls.Add(Me.txtSaleSNF)
        Me.Panel4.Controls.Add(Me.Label33)
        Me.Panel4.Controls.Add(Me.txtPurchaseSNF)
        Me.Panel4.Controls.Add(Me.Label32)
        Me.Panel4.Controls.Add(Me.Label31)
        Me.Panel4.Controls.Add(Me.cboGetCowMilkRates)
        Me.Panel4.Controls.Add(Me.cboGetBuffaloMilkRates)
        Me.Panel4.Controls.Add(Me.cboGetMilkRates)
        Me.Panel4.Controls.Add(Me.Label24)
        Me.Panel4.Controls.Add(Me.ShapeContainer3)
        Me.Panel4.Location = New System.Drawing.Point(20, 283)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(884, 142)
        Me.Panel4.TabIndex = 10
        '
        'chkStockSalePrinting
        '
        Me.chkStockSalePrinting.AutoSize = True
        Me.chkStockSalePrinting.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkStockSalePrinting.Location = New System.Drawing.Point(696, 120)
        Me.chkStockSalePrinting.Name = "chkStockSalePrinting"
        Me.chkStockSalePrinting.Size = New System.Drawing.Size(188, 17)
        Me.chkStockSalePrinting.TabIndex = 47
        Me.chkStockSalePrinting.Text = "Ask for Slip Stock Sale && Purchase"
        Me.chkStockSalePrinting.UseVisualStyleBackColor = True
        '
        'lblCrystalReport
        '
        Me.lblCrystalReport.AutoSize = True
        Me.lblCrystalReport.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCrystalReport.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblCrystalReport.Location = New System.Drawing.Point(508, 121)
        Me.lblCrystalReport.Name = "lblCrystalReport"
        Me.lblCrystalReport.Size = New System.Drawing.Size(183, 13)
        Me.lblCrystalReport.TabIndex = 50
        Me.lblCrystalReport.Text = "Crystal Report 9 Download Link"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label41)
        Me.GroupBox1.Controls.Add(Me.cboOT10)
        Me.GroupBox1.Location = New System.Drawing.Point(7, 115)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(46, 30)
        Me.GroupBox1.TabIndex = 49
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "GroupBox1"
        Me.GroupBox1.Visible = False
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(69, 44)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(62, 13)
        Me.Label41.TabIndex = 49
        Me.Label41.Text = "Weight Tag"
        '
        'cboOT10
        '
        Me.cboOT10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboOT10.FormattingEnabled = True
        Me.cboOT10.Items.AddRange(New Object() {"FAT/SNF", "FAT/CLR"})
        Me.cboOT10.Location = New System.Drawing.Point(20, 40)
        Me.cboOT10.Name = "cboOT10"
        Me.cboOT10.Size = New System.Drawing.Size(160, 21)
        Me.cboOT10.TabIndex = 44
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(508, 95)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(62, 13)
        Me.Label40.TabIndex = 47
        Me.Label40.Text = "Weight Tag"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(508, 68)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(98, 13)
        Me.Label39.TabIndex = 46
        Me.Label39.Text = "COM Port (Weight)"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(508, 41)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(88, 13)
        Me.Label38.TabIndex = 45
        Me.Label38.Text = "Milk FAT Machine"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(508, 14)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(80, 13)
        Me.Label37.TabIndex = 44
        Me.Label37.Text = "COM Port (Fat)"
        '
        'cboWeightTag
        '
        Me.cboWeightTag.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboWeightTag.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboWeightTag.FormattingEnabled = True
        Me.cboWeightTag.Items.AddRange(New Object() {"1", "10", "100", "1000", "10000", "100000"})
        Me.cboWeightTag.Location = New System.Drawing.Point(620, 92)
        Me.cboWeightTag.Name = "cboWeightTag"
        Me.cboWeightTag.Size = New System.Drawing.Size(160, 21)
        Me.cboWeightTag.TabIndex = 42
        '
        'cboComPortWeight
        '
        Me.cboComPortWeight.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboComPortWeight.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboComPortWeight.FormattingEnabled = True
        Me.cboComPortWeight.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12"})
        Me.cboComPortWeight.Location = New System.Drawing.Point(620, 65)
        Me.cboComPortWeight.Name = "cboComPortWeight"
        Me.cboComPortWeight.Size = New System.Drawing.Size(160, 21)
        Me.cboComPortWeight.TabIndex = 41
        '
        'cboMilkFatMachine
        '
        Me.cboMilkFatMachine.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMilkFatMachine.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMilkFatMachine.FormattingEnabled = True
        Me.cboMilkFatMachine.Items.AddRange(New Object() {"Eko Milk Machine", "GTech Machine", "Lacto Machine", "Lacto New", "GTech New", "Eko Milk Ultra"})
        Me.cboMilkFatMachine.Location = New System.Drawing.Point(620, 38)
        Me.cboMilkFatMachine.Name = "cboMilkFatMachine"
        Me.cboMilkFatMachine.Size = New System.Drawing.Size(160, 21)
        Me.cboMilkFatMachine.TabIndex = 40
        '
        'cboOT7
        '
        Me.cboOT7.BackColor = System.Drawing.Color.White
        Me.cboOT7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOT7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboOT7.FormattingEnabled = True
        Me.cboOT7.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12"})
        Me.cboOT7.Location = New System.Drawing.Point(620, 11)
        Me.cboOT7.Name = "cboOT7"
        Me.cboOT7.Size = New System.Drawing.Size(160, 21)
        Me.cboOT7.TabIndex = 39
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(390, 41)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(74, 13)
        Me.Label36.TabIndex = 37
        Me.Label36.Text = "Cow Milk Rate"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(383, 1)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(87, 13)
        Me.Label35.TabIndex = 36
        Me.Label35.Text = "Buffalo Milk Rate"
        '
        'txtCowMilkRate
        '
        Me.txtCowMilkRate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCowMilkRate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCowMilkRate.Location = New System.Drawing.Point(372, 56)
        Me.txtCowMilkRate.Name = "txtCowMilkRate"
        Me.txtCowMilkRate.Size = New System.Drawing.Size(115, 21)
        Me.txtCowMilkRate.TabIndex = 35
        Me.txtCowMilkRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBuffaloMilkRate
        '
        Me.txtBuffaloMilkRate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBuffaloMilkRate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBuffaloMilkRate.Location = New System.Drawing.Point(372, 17)
        Me.txtBuffaloMilkRate.Name = "txtBuffaloMilkRate"
        Me.txtBuffaloMilkRate.Size = New System.Drawing.Size(115, 21)
        Me.txtBuffaloMilkRate.TabIndex = 34
        Me.txtBuffaloMilkRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(266, 116)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(100, 13)
        Me.Label34.TabIndex = 33
        Me.Label34.Text = "Default SNF In Sale"
        '
        'txtSaleSNF
        '
        Me.txtSaleSNF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSaleSNF.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSaleSNF.Location = New System.Drawing.Point(372, 113)
        Me.txtSaleSNF.Name = "txtSaleSNF"
        Me.txtSaleSNF.Size = New System.Drawing.Size(75, 21)
        Me.txtSaleSNF.TabIndex = 32
        Me.txtSaleSNF.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(26, 116)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(124, 13)
        Me.Label33.TabIndex = 31
        Me.Label33.Text = "Default SNF In Purchase"
        '
        'txtPurchaseSNF
        '
        Me.txtPurchaseSNF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPurchaseSNF.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPurchaseSNF.Location = New System.Drawing.Point(193, 113)
        Me.txtPurchaseSNF.Name = "txtPurchaseSNF"
        Me.txtPurchaseSNF.Size = New System.Drawing.Size(63, 21)
        Me.txtPurchaseSNF.TabIndex = 30
        Me.txtPurchaseSNF.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(26, 86)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(124, 13)
        Me.Label32.TabIndex = 14
        Me.Label32.Text = "Get Cow Milk Rates from"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(26, 50)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(137, 13)
        Me.Label31.TabIndex = 13
        Me.Label31.Text = "Get Buffalo Milk Rates from"
        '
        'cboGetCowMilkRates
        '
        Me.cboGetCowMilkRates.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGetCowMilkRates.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboGetCowMilkRates.FormattingEnabled = True
        Me.cboGetCowMilkRates.Items.AddRange(New Object() {"Set Wise", "List Wise", "Account Wise"})
        Me.cboGetCowMilkRates.Location = New System.Drawing.Point(193, 83)
        Me.cboGetCowMilkRates.Name = "cboGetCowMilkRates"
        Me.cboGetCowMilkRates.Size = New System.Drawing.Size(160, 21)
        Me.cboGetCowMilkRates.TabIndex = 12
        '
        'cboGetBuffaloMilkRates
        '
        Me.cboGetBuffaloMilkRates.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGetBuffaloMilkRates.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboGetBuffaloMilkRates.FormattingEnabled = True
        Me.cboGetBuffaloMilkRates.Items.AddRange(New Object() {"Set Wise", "List Wise", "Account Wise"})
        Me.cboGetBuffaloMilkRates.Location = New System.Drawing.Point(193, 47)
        Me.cboGetBuffaloMilkRates.Name = "cboGetBuffaloMilkRates"
        Me.cboGetBuffaloMilkRates.Size = New System.Drawing.Size(160, 21)
        Me.cboGetBuffaloMilkRates.TabIndex = 11
        '
        'cboGetMilkRates
        '
        Me.cboGetMilkRates.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGetMilkRates.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboGetMilkRates.FormattingEnabled = True
        Me.cboGetMilkRates.Items.AddRange(New Object() {"Set Wise", "List Wise", "Seperate", "Combined"})
        Me.cboGetMilkRates.Location = New System.Drawing.Point(193, 11)
        Me.cboGetMilkRates.Name = "cboGetMilkRates"
        Me.cboGetMilkRates.Size = New System.Drawing.Size(160, 21)
        Me.cboGetMilkRates.TabIndex = 10
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(26, 14)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(129, 13)
        Me.Label24.TabIndex = 9
        Me.Label24.Text = "SNF Addition Value [Cow]"
        '
        'ShapeContainer3
        '
        Me.ShapeContainer3.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer3.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer3.Name = "ShapeContainer3"
        Me.ShapeContainer3.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape10, Me.LineShape8})
        Me.ShapeContainer3.Size = New System.Drawing.Size(884, 142)
        Me.ShapeContainer3.TabIndex = 38
        Me.ShapeContainer3.TabStop = False
        '
        'LineShape10
        '
        Me.LineShape10.Name = "LineShape10"
        Me.LineShape10.X1 = 2
        Me.LineShape10.X2 = 882
        Me.LineShape10.Y1 = 1
        Me.LineShape10.Y2 = 1
        '
        'LineShape8
        '
        Me.LineShape8.Name = "LineShape8"
        Me.LineShape8.X1 = 498
        Me.LineShape8.X2 = 498
        Me.LineShape8.Y1 = -4
        Me.LineShape8.Y2 = 139
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(189, 75)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(115, 13)
        Me.Label23.TabIndex = 12
        Me.Label23.Text = "Milky Purchase Slip"
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdClose.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdClose.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdClose.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClose.ForeColor = System.Drawing.Color.White
        Me.cmdClose.Location = New System.Drawing.Point(938, 10)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(94, 32)
        Me.cmdClose.TabIndex = 45
        Me.cmdClose.Text = "&Close"
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(24, 17)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(49, 66)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 4
        Me.PictureBox1.TabStop = False
        '
        'frmOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1044, 562)
        Me.Controls.Add(Me.cmdUpdate)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lblHeader)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "frmOptions"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
