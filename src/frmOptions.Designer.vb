<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptions
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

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

    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblHeader As System.Windows.Forms.Label
    Friend WithEvents LineShape3 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents chkAskForBillPrinting As System.Windows.Forms.CheckBox
    Friend WithEvents chkOT4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOT5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPickWeight As System.Windows.Forms.CheckBox
    Friend WithEvents chkOT6 As System.Windows.Forms.CheckBox
    Friend WithEvents chkChangeRate As System.Windows.Forms.CheckBox
    Friend WithEvents LineShape4 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents cboBuffaloMilkPurchaseSet As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboCowMilkPurchaseSet As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cboInputMethod As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents chkPostBilling As System.Windows.Forms.CheckBox
    Friend WithEvents txtDefaultSNFAddition As System.Windows.Forms.TextBox
    Friend WithEvents txtAdditionPerLiter As System.Windows.Forms.TextBox
    Friend WithEvents txtFarmerCommissionRate As System.Windows.Forms.TextBox
    Friend WithEvents txtDefaultSNFAdditionCow As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtBillFooter3 As System.Windows.Forms.TextBox
    Friend WithEvents txtBillFooter2 As System.Windows.Forms.TextBox
    Friend WithEvents txtMaintainBillingDetails As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtBillFooter4 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents chkMilkRateFromOptions As System.Windows.Forms.CheckBox
    Friend WithEvents chkPartyLastPrice As System.Windows.Forms.CheckBox
    Friend WithEvents chkOT1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPurchaseRegisterDetailed As System.Windows.Forms.CheckBox
    Friend WithEvents chkClassicalPrinting As System.Windows.Forms.CheckBox
    Friend WithEvents chkIgnoreDecimal As System.Windows.Forms.CheckBox
    Friend WithEvents cmdUpdate As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents ShapeContainer2 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape5 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents txtBFatInterval As System.Windows.Forms.TextBox
    Friend WithEvents txtBFatMax As System.Windows.Forms.TextBox
    Friend WithEvents txtBFatMin As System.Windows.Forms.TextBox
    Friend WithEvents txtCFatInterval As System.Windows.Forms.TextBox
    Friend WithEvents txtCFatMax As System.Windows.Forms.TextBox
    Friend WithEvents txtCFatMin As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents LineShape6 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents txtCSnfInterval As System.Windows.Forms.TextBox
    Friend WithEvents txtCSnfMax As System.Windows.Forms.TextBox
    Friend WithEvents txtCSnfMin As System.Windows.Forms.TextBox
    Friend WithEvents txtBSNFInterval As System.Windows.Forms.TextBox
    Friend WithEvents txtBSNFMax As System.Windows.Forms.TextBox
    Friend WithEvents txtBSNFMin As System.Windows.Forms.TextBox
    Friend WithEvents lblSNF As System.Windows.Forms.Label
    Friend WithEvents LineShape7 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents cboGetCowMilkRates As System.Windows.Forms.ComboBox
    Friend WithEvents cboGetBuffaloMilkRates As System.Windows.Forms.ComboBox
    Friend WithEvents cboGetMilkRates As System.Windows.Forms.ComboBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents txtPurchaseSNF As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents txtSaleSNF As System.Windows.Forms.TextBox
    Friend WithEvents txtCowMilkRate As System.Windows.Forms.TextBox
    Friend WithEvents txtBuffaloMilkRate As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents ShapeContainer3 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape8 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents cboWeightTag As System.Windows.Forms.ComboBox
    Friend WithEvents cboComPortWeight As System.Windows.Forms.ComboBox
    Friend WithEvents cboMilkFatMachine As System.Windows.Forms.ComboBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents cboOT10 As System.Windows.Forms.ComboBox
    Friend WithEvents chkWhatsapp As System.Windows.Forms.CheckBox
    Friend WithEvents chkOT2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtMinFat As System.Windows.Forms.TextBox
    Friend WithEvents LineShape9 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents txtLtrKg As System.Windows.Forms.TextBox
    Friend WithEvents txtCutRs As System.Windows.Forms.TextBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents LineShape10 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents chkLockEntryNo As System.Windows.Forms.CheckBox
    Friend WithEvents lblCrystalReport As System.Windows.Forms.Label
    Friend WithEvents chkHidePrice As System.Windows.Forms.CheckBox
    Friend WithEvents chkStockSalePrinting As System.Windows.Forms.CheckBox
    Friend WithEvents cboBalancePrint As System.Windows.Forms.ComboBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents chkAutoBMCM As System.Windows.Forms.CheckBox
    Friend WithEvents chkRoundOffSalePurchase As System.Windows.Forms.CheckBox
End Class
