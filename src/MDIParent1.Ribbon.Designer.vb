Partial Class MDIParent1

    'Required by the Windows Form Designer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeRibbon()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MDIParent1))
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.Ribbon1 = New System.Windows.Forms.Ribbon()
        Me.mnuMilk = New System.Windows.Forms.RibbonTab()
        Me.MilkFarmerPannel = New System.Windows.Forms.RibbonPanel()
        Me.mnuFarmer1 = New System.Windows.Forms.RibbonButton()
        Me.mnuFarmerBook = New System.Windows.Forms.RibbonButton()
        Me.MilkPurchasePannel = New System.Windows.Forms.RibbonPanel()
        Me.mnuMilkPurchase = New System.Windows.Forms.RibbonButton()
        Me.mnuMilkPurchaseRegister = New System.Windows.Forms.RibbonButton()
        Me.MilkSalePannel = New System.Windows.Forms.RibbonPanel()
        Me.mnuMilkSale = New System.Windows.Forms.RibbonButton()
        Me.mnuMilkSaleRegister = New System.Windows.Forms.RibbonButton()
        Me.MilkFarmerBillPannel = New System.Windows.Forms.RibbonPanel()
        Me.mnuFarmerBill = New System.Windows.Forms.RibbonButton()
        Me.mnuFarmerBillBook = New System.Windows.Forms.RibbonButton()
        Me.MilkPaymentPannel = New System.Windows.Forms.RibbonPanel()
        Me.mnuPayment = New System.Windows.Forms.RibbonButton()
        Me.mnuPaymentRegister = New System.Windows.Forms.RibbonButton()
        Me.MilkReceiptPannel = New System.Windows.Forms.RibbonPanel()
        Me.mnuReceipt = New System.Windows.Forms.RibbonButton()
        Me.mnuReceiptRegsiter = New System.Windows.Forms.RibbonButton()
        Me.MilkPassBookPannel = New System.Windows.Forms.RibbonPanel()
        Me.mnuPassBook = New System.Windows.Forms.RibbonButton()
        Me.mnuLedger = New System.Windows.Forms.RibbonButton()
        Me.MilkSummaryPannel = New System.Windows.Forms.RibbonPanel()
        Me.mnuSummary = New System.Windows.Forms.RibbonButton()
        Me.mnuFarmerBalances = New System.Windows.Forms.RibbonButton()
        Me.mnuProfitReport = New System.Windows.Forms.RibbonButton()
        Me.mnuAutoPayment = New System.Windows.Forms.RibbonButton()
        Me.mnuStock = New System.Windows.Forms.RibbonTab()
        Me.StockPanelItems = New System.Windows.Forms.RibbonPanel()
        Me.mnuItems = New System.Windows.Forms.RibbonButton()
        Me.mnuItemList = New System.Windows.Forms.RibbonButton()
        Me.StockPannelPurchase = New System.Windows.Forms.RibbonPanel()
        Me.mnuPurchase = New System.Windows.Forms.RibbonButton()
        Me.mnuPurchaseRegister = New System.Windows.Forms.RibbonButton()
        Me.StockPanelSale = New System.Windows.Forms.RibbonPanel()
        Me.mnuSale = New System.Windows.Forms.RibbonButton()
        Me.mnuSaleRegister = New System.Windows.Forms.RibbonButton()
        Me.StockPanelCommission = New System.Windows.Forms.RibbonPanel()
        Me.mnuCommission = New System.Windows.Forms.RibbonButton()
        Me.mnuCommissionRegister = New System.Windows.Forms.RibbonButton()
        Me.StockPanelStockReport = New System.Windows.Forms.RibbonPanel()
        Me.mnuStockReport = New System.Windows.Forms.RibbonButton()
        Me.mnuItemLedger = New System.Windows.Forms.RibbonButton()
        Me.StockPanelSetting = New System.Windows.Forms.RibbonPanel()
        Me.mnuRateList = New System.Windows.Forms.RibbonButton()
        Me.mnuSetting = New System.Windows.Forms.RibbonButton()
        Me.StockPanelOther = New System.Windows.Forms.RibbonPanel()
        Me.mnuSMS = New System.Windows.Forms.RibbonButton()
        Me.mnuCompanyInfo = New System.Windows.Forms.RibbonButton()
        Me.mnuUser = New System.Windows.Forms.RibbonButton()
        Me.mnuProductKey = New System.Windows.Forms.RibbonButton()
        Me.mnuAMCInfo = New System.Windows.Forms.RibbonButton()
        Me.mnuRemoveNull = New System.Windows.Forms.RibbonButton()
        Me.RibbonTab1 = New System.Windows.Forms.RibbonTab()
        Me.RibbonPanel1 = New System.Windows.Forms.RibbonPanel()
        Me.RibbonTab2 = New System.Windows.Forms.RibbonTab()
        Me.RibbonTab3 = New System.Windows.Forms.RibbonTab()
        Me.RibbonPanel2 = New System.Windows.Forms.RibbonPanel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.dtpTodayDate = New System.Windows.Forms.DateTimePicker()
        Me.dtpLastDate = New System.Windows.Forms.DateTimePicker()
        Me.lblVideos = New System.Windows.Forms.Label()
        Me.mnuFarmer = New System.Windows.Forms.RibbonButton()
        Me.mnuAddressBook = New System.Windows.Forms.RibbonButton()
        Me.mnuOtherReport = New System.Windows.Forms.RibbonButton()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Ribbon1
        '
        Me.Ribbon1.BorderMode = System.Windows.Forms.RibbonWindowMode.InsideWindow
        Me.Ribbon1.CaptionBarVisible = False
        Me.Ribbon1.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ribbon1.Location = New System.Drawing.Point(0, 0)
        Me.Ribbon1.Minimized = False
        Me.Ribbon1.Name = "Ribbon1"
        Me.Ribbon1.OrbDropDown.BorderRoundness = 8
        Me.Ribbon1.OrbDropDown.ContentRecentItemsMinWidth = 200
        Me.Ribbon1.OrbDropDown.Location = New System.Drawing.Point(0, 0)
        Me.Ribbon1.OrbDropDown.Name = ""
        Me.Ribbon1.OrbDropDown.Size = New System.Drawing.Size(527, 447)
        Me.Ribbon1.OrbDropDown.TabIndex = 0
        Me.Ribbon1.OrbImage = Nothing
        Me.Ribbon1.OrbStyle = System.Windows.Forms.RibbonOrbStyle.Office_2010
        Me.Ribbon1.OrbVisible = False
        Me.Ribbon1.PanelCaptionHeight = 20
        Me.Ribbon1.RibbonTabFont = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ribbon1.Size = New System.Drawing.Size(1354, 115)
        Me.Ribbon1.TabIndex = 9
        Me.Ribbon1.Tabs.Add(Me.mnuMilk)
        Me.Ribbon1.Tabs.Add(Me.mnuStock)
        Me.Ribbon1.TabsMargin = New System.Windows.Forms.Padding(12, 2, 20, 0)
        Me.Ribbon1.TabSpacing = 20
        Me.Ribbon1.Text = "Ribbon1"
        Me.Ribbon1.ThemeColor = System.Windows.Forms.RibbonTheme.Blue
        Me.Ribbon1.Visible = False
        '
        'mnuMilk
        '
        Me.mnuMilk.Panels.Add(Me.MilkFarmerPannel)
        Me.mnuMilk.Panels.Add(Me.MilkPurchasePannel)
        Me.mnuMilk.Panels.Add(Me.MilkSalePannel)
        Me.mnuMilk.Panels.Add(Me.MilkFarmerBillPannel)
        Me.mnuMilk.Panels.Add(Me.MilkPaymentPannel)
        Me.mnuMilk.Panels.Add(Me.MilkReceiptPannel)
        Me.mnuMilk.Panels.Add(Me.MilkPassBookPannel)
        Me.mnuMilk.Panels.Add(Me.MilkSummaryPannel)
        Me.mnuMilk.Text = "Milk"
        '
        'MilkFarmerPannel
        '
        Me.MilkFarmerPannel.Items.Add(Me.mnuFarmer1)
        Me.MilkFarmerPannel.Items.Add(Me.mnuFarmerBook)
        Me.MilkFarmerPannel.Text = "Farmers"
        '
        'mnuFarmer1
        '
        Me.mnuFarmer1.Image = CType(resources.GetObject("mnuFarmer1.Image"), System.Drawing.Image)
        Me.mnuFarmer1.SmallImage = CType(resources.GetObject("mnuFarmer1.SmallImage"), System.Drawing.Image)
        Me.mnuFarmer1.Text = "Farmer"
        Me.mnuFarmer1.TextAlignment = System.Windows.Forms.RibbonItem.RibbonItemTextAlignment.Center
        '
        'mnuFarmerBook
        '
        Me.mnuFarmerBook.Image = CType(resources.GetObject("mnuFarmerBook.Image"), System.Drawing.Image)
        Me.mnuFarmerBook.SmallImage = CType(resources.GetObject("mnuFarmerBook.SmallImage"), System.Drawing.Image)
        Me.mnuFarmerBook.Text = "Book"
        '
        'MilkPurchasePannel
        '
        Me.MilkPurchasePannel.Items.Add(Me.mnuMilkPurchase)
        Me.MilkPurchasePannel.Items.Add(Me.mnuMilkPurchaseRegister)
        Me.MilkPurchasePannel.Text = "Milk Purchase"
        '
        'mnuMilkPurchase
        '
        Me.mnuMilkPurchase.Image = CType(resources.GetObject("mnuMilkPurchase.Image"), System.Drawing.Image)
        Me.mnuMilkPurchase.SmallImage = CType(resources.GetObject("mnuMilkPurchase.SmallImage"), System.Drawing.Image)
        Me.mnuMilkPurchase.Text = "Purchase"
        '
        'mnuMilkPurchaseRegister
        '
        Me.mnuMilkPurchaseRegister.Image = CType(resources.GetObject("mnuMilkPurchaseRegister.Image"), System.Drawing.Image)
        Me.mnuMilkPurchaseRegister.SmallImage = CType(resources.GetObject("mnuMilkPurchaseRegister.SmallImage"), System.Drawing.Image)
        Me.mnuMilkPurchaseRegister.Text = "Register"
        '
        'MilkSalePannel
        '
        Me.MilkSalePannel.Items.Add(Me.mnuMilkSale)
        Me.MilkSalePannel.Items.Add(Me.mnuMilkSaleRegister)
        Me.MilkSalePannel.Text = "Milk Sale"
        '
        'mnuMilkSale
        '
        Me.mnuMilkSale.Image = CType(resources.GetObject("mnuMilkSale.Image"), System.Drawing.Image)
        Me.mnuMilkSale.SmallImage = CType(resources.GetObject("mnuMilkSale.SmallImage"), System.Drawing.Image)
        Me.mnuMilkSale.Text = "Sale"
        '
        'mnuMilkSaleRegister
        '
        Me.mnuMilkSaleRegister.Image = CType(resources.GetObject("mnuMilkSaleRegister.Image"), System.Drawing.Image)
        Me.mnuMilkSaleRegister.SmallImage = CType(resources.GetObject("mnuMilkSaleRegister.SmallImage"), System.Drawing.Image)
        Me.mnuMilkSaleRegister.Text = "Register"
        '
        'MilkFarmerBillPannel
        '
        Me.MilkFarmerBillPannel.Items.Add(Me.mnuFarmerBill)
        Me.MilkFarmerBillPannel.Items.Add(Me.mnuFarmerBillBook)
        Me.MilkFarmerBillPannel.Text = "Farmer Bill"
        '
        'mnuFarmerBill
        '
        Me.mnuFarmerBill.Image = CType(resources.GetObject("mnuFarmerBill.Image"), System.Drawing.Image)
        Me.mnuFarmerBill.SmallImage = CType(resources.GetObject("mnuFarmerBill.SmallImage"), System.Drawing.Image)
        Me.mnuFarmerBill.Text = "Bill"
        '
        'mnuFarmerBillBook
        '
        Me.mnuFarmerBillBook.Image = CType(resources.GetObject("mnuFarmerBillBook.Image"), System.Drawing.Image)
        Me.mnuFarmerBillBook.SmallImage = CType(resources.GetObject("mnuFarmerBillBook.SmallImage"), System.Drawing.Image)
        Me.mnuFarmerBillBook.Text = "BillBook"
        '
        'MilkPaymentPannel
        '
        Me.MilkPaymentPannel.Items.Add(Me.mnuPayment)
        Me.MilkPaymentPannel.Items.Add(Me.mnuPaymentRegister)
        Me.MilkPaymentPannel.Text = "Payments"
        '
        'mnuPayment
        '
        Me.mnuPayment.Image = CType(resources.GetObject("mnuPayment.Image"), System.Drawing.Image)
        Me.mnuPayment.SmallImage = CType(resources.GetObject("mnuPayment.SmallImage"), System.Drawing.Image)
        Me.mnuPayment.Text = "Payment"
        '
        'mnuPaymentRegister
        '
        Me.mnuPaymentRegister.Image = CType(resources.GetObject("mnuPaymentRegister.Image"), System.Drawing.Image)
        Me.mnuPaymentRegister.SmallImage = CType(resources.GetObject("mnuPaymentRegister.SmallImage"), System.Drawing.Image)
        Me.mnuPaymentRegister.Text = "Register"
        '
        'MilkReceiptPannel
        '
        Me.MilkReceiptPannel.Items.Add(Me.mnuReceipt)
        Me.MilkReceiptPannel.Items.Add(Me.mnuReceiptRegsiter)
        Me.MilkReceiptPannel.Text = "Receipts"
        '
        'mnuReceipt
        '
        Me.mnuReceipt.Image = CType(resources.GetObject("mnuReceipt.Image"), System.Drawing.Image)
        Me.mnuReceipt.SmallImage = CType(resources.GetObject("mnuReceipt.SmallImage"), System.Drawing.Image)
        Me.mnuReceipt.Text = "Receipt"
        '
        'mnuReceiptRegsiter
        '
        Me.mnuReceiptRegsiter.Image = CType(resources.GetObject("mnuReceiptRegsiter.Image"), System.Drawing.Image)
        Me.mnuReceiptRegsiter.SmallImage = CType(resources.GetObject("mnuReceiptRegsiter.SmallImage"), System.Drawing.Image)
        Me.mnuReceiptRegsiter.Text = "Resgiter"
        '
        'MilkPassBookPannel
        '
        Me.MilkPassBookPannel.Items.Add(Me.mnuPassBook)
        Me.MilkPassBookPannel.Items.Add(Me.mnuLedger)
        Me.MilkPassBookPannel.Text = "Pass Book"
        '
        'mnuPassBook
        '
        Me.mnuPassBook.Image = CType(resources.GetObject("mnuPassBook.Image"), System.Drawing.Image)
        Me.mnuPassBook.SmallImage = CType(resources.GetObject("mnuPassBook.SmallImage"), System.Drawing.Image)
        Me.mnuPassBook.Text = "PassBook"
        '
        'mnuLedger
        '
        Me.mnuLedger.Image = CType(resources.GetObject("mnuLedger.Image"), System.Drawing.Image)
        Me.mnuLedger.SmallImage = CType(resources.GetObject("mnuLedger.SmallImage"), System.Drawing.Image)
        Me.mnuLedger.Text = "Ledger"
        '
        'MilkSummaryPannel
        '
        Me.MilkSummaryPannel.Items.Add(Me.mnuSummary)
        Me.MilkSummaryPannel.Items.Add(Me.mnuFarmerBalances)
        Me.MilkSummaryPannel.Items.Add(Me.mnuProfitReport)
        Me.MilkSummaryPannel.Items.Add(Me.mnuAutoPayment)
        Me.MilkSummaryPannel.Items.Add(Me.mnuOtherReport)
        Me.MilkSummaryPannel.Text = "Balance Report"
        '
        'mnuSummary
        '
        Me.mnuSummary.Image = CType(resources.GetObject("mnuSummary.Image"), System.Drawing.Image)
        Me.mnuSummary.SmallImage = CType(resources.GetObject("mnuSummary.SmallImage"), System.Drawing.Image)
        Me.mnuSummary.Text = "Summary"
        '
        'mnuFarmerBalances
        '
        Me.mnuFarmerBalances.Image = CType(resources.GetObject("mnuFarmerBalances.Image"), System.Drawing.Image)
        Me.mnuFarmerBalances.SmallImage = CType(resources.GetObject("mnuFarmerBalances.SmallImage"), System.Drawing.Image)
        Me.mnuFarmerBalances.Text = "Balances"
        '
        'mnuProfitReport
        '
        Me.mnuProfitReport.Image = CType(resources.GetObject("mnuProfitReport.Image"), System.Drawing.Image)
        Me.mnuProfitReport.SmallImage = CType(resources.GetObject("mnuProfitReport.SmallImage"), System.Drawing.Image)
        Me.mnuProfitReport.Text = "Profit"
        '
        'mnuAutoPayment
        '
        Me.mnuAutoPayment.Image = My.Resources.Resources.balance
        Me.mnuAutoPayment.SmallImage = CType(resources.GetObject("mnuAutoPayment.SmallImage"), System.Drawing.Image)
        Me.mnuAutoPayment.Text = "Auto Payment"
        '
        'mnuStock
        '
        Me.mnuStock.Panels.Add(Me.StockPanelItems)
        Me.mnuStock.Panels.Add(Me.StockPannelPurchase)
        Me.mnuStock.Panels.Add(Me.StockPanelSale)
        Me.mnuStock.Panels.Add(Me.StockPanelCommission)
        Me.mnuStock.Panels.Add(Me.StockPanelStockReport)
        Me.mnuStock.Panels.Add(Me.StockPanelSetting)
        Me.mnuStock.Panels.Add(Me.StockPanelOther)
        Me.mnuStock.Text = "Stock"
        '
        'StockPanelItems
        '
        Me.StockPanelItems.Items.Add(Me.mnuItems)
        Me.StockPanelItems.Items.Add(Me.mnuItemList)
        Me.StockPanelItems.Text = "Items"
        '
        'mnuItems
        '
        Me.mnuItems.Image = CType(resources.GetObject("mnuItems.Image"), System.Drawing.Image)
        Me.mnuItems.SmallImage = CType(resources.GetObject("mnuItems.SmallImage"), System.Drawing.Image)
        Me.mnuItems.Text = "Items"
        '
        'mnuItemList
        '
        Me.mnuItemList.Image = CType(resources.GetObject("mnuItemList.Image"), System.Drawing.Image)
        Me.mnuItemList.SmallImage = CType(resources.GetObject("mnuItemList.SmallImage"), System.Drawing.Image)
        Me.mnuItemList.Text = "ItemList"
        '
        'StockPannelPurchase
        '
        Me.StockPannelPurchase.Items.Add(Me.mnuPurchase)
        Me.StockPannelPurchase.Items.Add(Me.mnuPurchaseRegister)
        Me.StockPannelPurchase.Text = "Item Purchase"
        '
        'mnuPurchase
        '
        Me.mnuPurchase.Image = CType(resources.GetObject("mnuPurchase.Image"), System.Drawing.Image)
        Me.mnuPurchase.SmallImage = CType(resources.GetObject("mnuPurchase.SmallImage"), System.Drawing.Image)
        Me.mnuPurchase.Text = "Purchase"
        '
        'mnuPurchaseRegister
        '
        Me.mnuPurchaseRegister.Image = CType(resources.GetObject("mnuPurchaseRegister.Image"), System.Drawing.Image)
        Me.mnuPurchaseRegister.SmallImage = CType(resources.GetObject("mnuPurchaseRegister.SmallImage"), System.Drawing.Image)
        Me.mnuPurchaseRegister.Text = "Register"
        '
        'StockPanelSale
        '
        Me.StockPanelSale.Items.Add(Me.mnuSale)
        Me.StockPanelSale.Items.Add(Me.mnuSaleRegister)
        Me.StockPanelSale.Text = "Item Sale"
        '
        'mnuSale
        '
        Me.mnuSale.Image = CType(resources.GetObject("mnuSale.Image"), System.Drawing.Image)
        Me.mnuSale.SmallImage = CType(resources.GetObject("mnuSale.SmallImage"), System.Drawing.Image)
        Me.mnuSale.Text = "Sale"
        '
        'mnuSaleRegister
        '
        Me.mnuSaleRegister.Image = CType(resources.GetObject("mnuSaleRegister.Image"), System.Drawing.Image)
        Me.mnuSaleRegister.SmallImage = CType(resources.GetObject("mnuSaleRegister.SmallImage"), System.Drawing.Image)
        Me.mnuSaleRegister.Text = "Register"
        '
        'StockPanelCommission
        '
        Me.StockPanelCommission.Items.Add(Me.mnuCommission)
        Me.StockPanelCommission.Items.Add(Me.mnuCommissionRegister)
        Me.StockPanelCommission.Text = "Commission"
        '
        'mnuCommission
        '
        Me.mnuCommission.Image = CType(resources.GetObject("mnuCommission.Image"), System.Drawing.Image)
        Me.mnuCommission.SmallImage = CType(resources.GetObject("mnuCommission.SmallImage"), System.Drawing.Image)
        Me.mnuCommission.Text = "Commission"
        '
        'mnuCommissionRegister
        '
        Me.mnuCommissionRegister.Image = CType(resources.GetObject("mnuCommissionRegister.Image"), System.Drawing.Image)
        Me.mnuCommissionRegister.SmallImage = CType(resources.GetObject("mnuCommissionRegister.SmallImage"), System.Drawing.Image)
        Me.mnuCommissionRegister.Text = "Register"
        '
        'StockPanelStockReport
        '
        Me.StockPanelStockReport.Items.Add(Me.mnuStockReport)
        Me.StockPanelStockReport.Items.Add(Me.mnuItemLedger)
        Me.StockPanelStockReport.Text = "Stock Reports"
        '
        'mnuStockReport
        '
        Me.mnuStockReport.Image = CType(resources.GetObject("mnuStockReport.Image"), System.Drawing.Image)
        Me.mnuStockReport.SmallImage = CType(resources.GetObject("mnuStockReport.SmallImage"), System.Drawing.Image)
        Me.mnuStockReport.Text = "Stock"
        '
        'mnuItemLedger
        '
        Me.mnuItemLedger.Image = CType(resources.GetObject("mnuItemLedger.Image"), System.Drawing.Image)
        Me.mnuItemLedger.SmallImage = CType(resources.GetObject("mnuItemLedger.SmallImage"), System.Drawing.Image)
        Me.mnuItemLedger.Text = "Item_Ledger"
        '
        'StockPanelSetting
        '
        Me.StockPanelSetting.Items.Add(Me.mnuRateList)
        Me.StockPanelSetting.Items.Add(Me.mnuSetting)
        Me.StockPanelSetting.Text = "Settings"
        '
        'mnuRateList
        '
        Me.mnuRateList.Image = CType(resources.GetObject("mnuRateList.Image"), System.Drawing.Image)
        Me.mnuRateList.SmallImage = CType(resources.GetObject("mnuRateList.SmallImage"), System.Drawing.Image)
        Me.mnuRateList.Text = "Rate.List"
        '
        'mnuSetting
        '
        Me.mnuSetting.Image = CType(resources.GetObject("mnuSetting.Image"), System.Drawing.Image)
        Me.mnuSetting.SmallImage = CType(resources.GetObject("mnuSetting.SmallImage"), System.Drawing.Image)
        Me.mnuSetting.Text = "Settings"
        '
        'StockPanelOther
        '
        Me.StockPanelOther.Items.Add(Me.mnuSMS)
        Me.StockPanelOther.Items.Add(Me.mnuCompanyInfo)
        Me.StockPanelOther.Items.Add(Me.mnuUser)
        Me.StockPanelOther.Items.Add(Me.mnuProductKey)
        Me.StockPanelOther.Items.Add(Me.mnuAMCInfo)
        Me.StockPanelOther.Items.Add(Me.mnuRemoveNull)
        Me.StockPanelOther.Text = "Configuration"
        '
        'mnuSMS
        '
        Me.mnuSMS.Image = CType(resources.GetObject("mnuSMS.Image"), System.Drawing.Image)
        Me.mnuSMS.SmallImage = CType(resources.GetObject("mnuSMS.SmallImage"), System.Drawing.Image)
        Me.mnuSMS.Text = "SMS"
        '
        'mnuCompanyInfo
        '
        Me.mnuCompanyInfo.Image = CType(resources.GetObject("mnuCompanyInfo.Image"), System.Drawing.Image)
        Me.mnuCompanyInfo.SmallImage = CType(resources.GetObject("mnuCompanyInfo.SmallImage"), System.Drawing.Image)
        Me.mnuCompanyInfo.Text = "Company.Info"
        '
        'mnuUser
        '
        Me.mnuUser.Image = CType(resources.GetObject("mnuUser.Image"), System.Drawing.Image)
        Me.mnuUser.SmallImage = CType(resources.GetObject("mnuUser.SmallImage"), System.Drawing.Image)
        Me.mnuUser.Text = "Users"
        '
        'mnuProductKey
        '
        Me.mnuProductKey.Image = CType(resources.GetObject("mnuProductKey.Image"), System.Drawing.Image)
        Me.mnuProductKey.SmallImage = CType(resources.GetObject("mnuProductKey.SmallImage"), System.Drawing.Image)
        Me.mnuProductKey.Text = "Product.Key"
        '
        'mnuAMCInfo
        '
        Me.mnuAMCInfo.Image = CType(resources.GetObject("mnuAMCInfo.Image"), System.Drawing.Image)
        Me.mnuAMCInfo.SmallImage = CType(resources.GetObject("mnuAMCInfo.SmallImage"), System.Drawing.Image)
        Me.mnuAMCInfo.Text = "AMC.Info."
        '
        'mnuRemoveNull
        '
        Me.mnuRemoveNull.Image = CType(resources.GetObject("mnuRemoveNull.Image"), System.Drawing.Image)
        Me.mnuRemoveNull.SmallImage = CType(resources.GetObject("mnuRemoveNull.SmallImage"), System.Drawing.Image)
        Me.mnuRemoveNull.Text = "Remove-Null"
        '
        'RibbonTab1
        '
        Me.RibbonTab1.Text = Nothing
        '
        'RibbonPanel1
        '
        Me.RibbonPanel1.Text = Nothing
        '
        'RibbonTab2
        '
        Me.RibbonTab2.Text = Nothing
        '
        'RibbonTab3
        '
        Me.RibbonTab3.Panels.Add(Me.RibbonPanel2)
        Me.RibbonTab3.Text = "RibbonTab3"
        '
        'RibbonPanel2
        '
        Me.RibbonPanel2.Text = "RibbonPanel2"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.dtpTodayDate)
        Me.GroupBox1.Controls.Add(Me.dtpLastDate)
        Me.GroupBox1.Location = New System.Drawing.Point(348, 206)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(200, 100)
        Me.GroupBox1.TabIndex = 11
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "GroupBox1"
        Me.GroupBox1.Visible = False
        '
        'dtpTodayDate
        '
        Me.dtpTodayDate.CalendarFont = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpTodayDate.CustomFormat = "dd-MM-yyyy"
        Me.dtpTodayDate.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpTodayDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpTodayDate.Location = New System.Drawing.Point(6, 51)
        Me.dtpTodayDate.Name = "dtpTodayDate"
        Me.dtpTodayDate.Size = New System.Drawing.Size(129, 26)
        Me.dtpTodayDate.TabIndex = 2
        '
        'dtpLastDate
        '
        Me.dtpLastDate.CalendarFont = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpLastDate.CustomFormat = "dd-MM-yyyy"
        Me.dtpLastDate.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpLastDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpLastDate.Location = New System.Drawing.Point(6, 19)
        Me.dtpLastDate.Name = "dtpLastDate"
        Me.dtpLastDate.Size = New System.Drawing.Size(129, 26)
        Me.dtpLastDate.TabIndex = 1
        '
        'lblVideos
        '
        Me.lblVideos.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblVideos.BackColor = System.Drawing.Color.Red
        Me.lblVideos.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVideos.ForeColor = System.Drawing.Color.White
        Me.lblVideos.Location = New System.Drawing.Point(1168, 9)
        Me.lblVideos.Name = "lblVideos"
        Me.lblVideos.Size = New System.Drawing.Size(182, 19)
        Me.lblVideos.TabIndex = 13
        Me.lblVideos.Text = "   Watch Youtube Video's   "
        Me.lblVideos.Visible = False
        '
        'mnuFarmer
        '
        Me.mnuFarmer.Image = CType(resources.GetObject("mnuFarmer.Image"), System.Drawing.Image)
        Me.mnuFarmer.SmallImage = CType(resources.GetObject("mnuFarmer.SmallImage"), System.Drawing.Image)
        '
        'mnuAddressBook
        '
        Me.mnuAddressBook.Image = CType(resources.GetObject("mnuAddressBook.Image"), System.Drawing.Image)
        Me.mnuAddressBook.SmallImage = CType(resources.GetObject("mnuAddressBook.SmallImage"), System.Drawing.Image)
        '
        'mnuOtherReport
        '
        Me.mnuOtherReport.Image = My.Resources.Resources.bill_book
        Me.mnuOtherReport.SmallImage = CType(resources.GetObject("mnuOtherReport.SmallImage"), System.Drawing.Image)
        Me.mnuOtherReport.Text = "Others"
        '
        'MDIParent1
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1354, 453)
        Me.Controls.Add(Me.lblVideos)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Ribbon1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.KeyPreview = True
        Me.Name = "MDIParent1"
        Me.TransparencyKey = System.Drawing.Color.White
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents RibbonTab1 As RibbonTab
    Friend WithEvents RibbonTab2 As RibbonTab
    Friend WithEvents mnuFarmer As RibbonButton
    Friend WithEvents mnuAddressBook As RibbonButton
    Public WithEvents RibbonPanel1 As RibbonPanel
    Friend WithEvents RibbonTab3 As RibbonTab
    Friend WithEvents RibbonPanel2 As RibbonPanel
    Friend WithEvents mnuMilk As RibbonTab
    Friend WithEvents MilkFarmerPannel As RibbonPanel
    Friend WithEvents mnuStock As RibbonTab
    Friend WithEvents mnuFarmerBook As RibbonButton
    Friend WithEvents MilkPurchasePannel As RibbonPanel
    Friend WithEvents mnuMilkPurchase As RibbonButton
    Friend WithEvents mnuMilkPurchaseRegister As RibbonButton
    Friend WithEvents MilkSalePannel As RibbonPanel
    Friend WithEvents mnuMilkSale As RibbonButton
    Friend WithEvents mnuMilkSaleRegister As RibbonButton
    Friend WithEvents MilkFarmerBillPannel As RibbonPanel
    Friend WithEvents mnuFarmerBill As RibbonButton
    Friend WithEvents mnuFarmerBillBook As RibbonButton
    Friend WithEvents MilkPaymentPannel As RibbonPanel
    Friend WithEvents mnuPayment As RibbonButton
    Friend WithEvents mnuPaymentRegister As RibbonButton
    Friend WithEvents MilkReceiptPannel As RibbonPanel
    Friend WithEvents mnuReceipt As RibbonButton
    Friend WithEvents mnuReceiptRegsiter As RibbonButton
    Friend WithEvents MilkPassBookPannel As RibbonPanel
    Friend WithEvents mnuPassBook As RibbonButton
    Friend WithEvents mnuLedger As RibbonButton
    Friend WithEvents MilkSummaryPannel As RibbonPanel
    Friend WithEvents mnuSummary As RibbonButton
    Friend WithEvents mnuFarmerBalances As RibbonButton
    Friend WithEvents mnuProfitReport As RibbonButton
    Public WithEvents mnuFarmer1 As RibbonButton
    Friend WithEvents StockPanelItems As RibbonPanel
    Friend WithEvents mnuItems As RibbonButton
    Friend WithEvents Ribbon1 As Ribbon
    Friend WithEvents mnuItemList As RibbonButton
    Friend WithEvents StockPannelPurchase As RibbonPanel
    Friend WithEvents mnuPurchase As RibbonButton
    Friend WithEvents mnuPurchaseRegister As RibbonButton
    Friend WithEvents StockPanelSale As RibbonPanel
    Friend WithEvents mnuSale As RibbonButton
    Friend WithEvents mnuSaleRegister As RibbonButton
    Friend WithEvents StockPanelCommission As RibbonPanel
    Friend WithEvents mnuCommission As RibbonButton
    Friend WithEvents mnuCommissionRegister As RibbonButton
    Friend WithEvents StockPanelStockReport As RibbonPanel
    Friend WithEvents mnuStockReport As RibbonButton
    Friend WithEvents mnuItemLedger As RibbonButton
    Friend WithEvents StockPanelSetting As RibbonPanel
    Friend WithEvents mnuRateList As RibbonButton
    Friend WithEvents mnuSetting As RibbonButton
    Friend WithEvents StockPanelOther As RibbonPanel
    Friend WithEvents mnuSMS As RibbonButton
    Friend WithEvents mnuCompanyInfo As RibbonButton
    Friend WithEvents mnuUser As RibbonButton
    Friend WithEvents mnuProductKey As RibbonButton
    Friend WithEvents mnuAMCInfo As RibbonButton
    Friend WithEvents mnuRemoveNull As RibbonButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents dtpTodayDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpLastDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents mnuAutoPayment As System.Windows.Forms.RibbonButton
    Friend WithEvents lblVideos As System.Windows.Forms.Label
    Friend WithEvents mnuOtherReport As System.Windows.Forms.RibbonButton
End Class
