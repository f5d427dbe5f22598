<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFarmerPassBook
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.fraLv = New System.Windows.Forms.Panel()
        Me.LvAccount = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtAccountID = New System.Windows.Forms.TextBox()
        Me.txtFATKg = New System.Windows.Forms.TextBox()
        Me.txtSNFKg = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lblHeader = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtPartyCode = New System.Windows.Forms.TextBox()
        Me.lblFromDate = New System.Windows.Forms.Label()
        Me.dtpFromDate = New System.Windows.Forms.DateTimePicker()
        Me.lblToDate = New System.Windows.Forms.Label()
        Me.dtpToDate = New System.Windows.Forms.DateTimePicker()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.cmdPrintSlips = New System.Windows.Forms.Button()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.chkDirectPrint = New System.Windows.Forms.CheckBox()
        Me.lblFarmerName = New System.Windows.Forms.Label()
        Me.lblPrintName = New System.Windows.Forms.Label()
        Me.lblMobile = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Grid1 = New System.Windows.Forms.DataGridView()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Grid2 = New System.Windows.Forms.DataGridView()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtTotal4 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtTotal6 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtTotal7 = New System.Windows.Forms.TextBox()
        Me.lblV1 = New System.Windows.Forms.Label()
        Me.txtAverageRate = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtTotal8 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtTotal9 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtStockPrch = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtTotal1 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtTotal2 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtTotal3 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtTotal5 = New System.Windows.Forms.TextBox()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape3 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape4 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.Panel1.SuspendLayout()
        Me.fraLv.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grid2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.fraLv, Me.GroupBox1, Me.PictureBox1, Me.lblHeader, Me.Label1, Me.txtPartyCode, Me.lblFromDate, Me.dtpFromDate, Me.lblToDate, Me.dtpToDate, Me.cmdOK, Me.cmdPrint, Me.cmdPrintSlips, Me.cmdClose, Me.chkDirectPrint, Me.lblFarmerName, Me.lblPrintName, Me.lblMobile, Me.Label2, Me.Grid1, Me.Label3, Me.Grid2, Me.Panel2, Me.ProgressBar1, Me.ShapeContainer1})
        Me.Panel1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1044, 562)
        Me.Panel1.TabIndex = 0
        '
        'fraLv
        '
        Me.fraLv.Controls.Add(Me.LvAccount)
        Me.fraLv.Location = New System.Drawing.Point(350, 36)
        Me.fraLv.Name = "fraLv"
        Me.fraLv.Size = New System.Drawing.Size(491, 306)
        Me.fraLv.TabIndex = 30
        Me.fraLv.Visible = False
        '
        'LvAccount
        '
        Me.LvAccount.BackColor = System.Drawing.Color.FromArgb(255, 255, 128)
        Me.LvAccount.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4})
        Me.LvAccount.FullRowSelect = True
        Me.LvAccount.GridLines = True
        Me.LvAccount.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.LvAccount.Location = New System.Drawing.Point(3, 0)
        Me.LvAccount.Name = "LvAccount"
        Me.LvAccount.Size = New System.Drawing.Size(485, 303)
        Me.LvAccount.TabIndex = 0
        Me.LvAccount.UseCompatibleStateImageBehavior = False
        Me.LvAccount.View = System.Windows.Forms.View.Details
        Me.ColumnHeader1.Text = "ID"
        Me.ColumnHeader1.Width = 0
        Me.ColumnHeader2.Text = "Name"
        Me.ColumnHeader2.Width = 250
        Me.ColumnHeader3.Text = "Code"
        Me.ColumnHeader3.Width = 100
        Me.ColumnHeader4.Text = "Mobile"
        Me.ColumnHeader4.Width = 120
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.txtAccountID, Me.txtFATKg, Me.txtSNFKg})
        Me.GroupBox1.Location = New System.Drawing.Point(75, 200)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(200, 100)
        Me.GroupBox1.TabIndex = 31
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "GroupBox1"
        Me.GroupBox1.Visible = False
        Me.txtAccountID.Location = New System.Drawing.Point(6, 20)
        Me.txtAccountID.Name = "txtAccountID"
        Me.txtAccountID.Size = New System.Drawing.Size(56, 27)
        Me.txtAccountID.TabIndex = 0
        Me.txtFATKg.Location = New System.Drawing.Point(68, 20)
        Me.txtFATKg.Name = "txtFATKg"
        Me.txtFATKg.Size = New System.Drawing.Size(56, 27)
        Me.txtFATKg.TabIndex = 1
        Me.txtSNFKg.Location = New System.Drawing.Point(130, 20)
        Me.txtSNFKg.Name = "txtSNFKg"
        Me.txtSNFKg.Size = New System.Drawing.Size(56, 27)
        Me.txtSNFKg.TabIndex = 2
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(12, 8)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(48, 49)
        Me.PictureBox1.TabIndex = 32
        Me.PictureBox1.TabStop = False
        '
        'lblHeader
        '
        Me.lblHeader.AutoSize = True
        Me.lblHeader.BackColor = System.Drawing.Color.White
        Me.lblHeader.Font = New System.Drawing.Font("Franklin Gothic Heavy", 18.0!)
        Me.lblHeader.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Me.lblHeader.Location = New System.Drawing.Point(66, 20)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.TabIndex = 33
        Me.lblHeader.Text = "PASS BOOK"
        '
        'Label1, txtPartyCode, dates
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(260, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Party Code"
        Me.txtPartyCode.BackColor = System.Drawing.Color.FromArgb(243, 247, 254)
        Me.txtPartyCode.Location = New System.Drawing.Point(350, 8)
        Me.txtPartyCode.Name = "txtPartyCode"
        Me.txtPartyCode.Size = New System.Drawing.Size(344, 27)
        Me.txtPartyCode.TabIndex = 0
        Me.txtPartyCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.lblFromDate.AutoSize = True
        Me.lblFromDate.Location = New System.Drawing.Point(260, 45)
        Me.lblFromDate.Name = "lblFromDate"
        Me.lblFromDate.Text = "From"
        Me.dtpFromDate.CustomFormat = "dd-MM-yyyy"
        Me.dtpFromDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFromDate.Location = New System.Drawing.Point(350, 41)
        Me.dtpFromDate.Name = "dtpFromDate"
        Me.dtpFromDate.Size = New System.Drawing.Size(145, 27)
        Me.dtpFromDate.TabIndex = 1
        Me.lblToDate.AutoSize = True
        Me.lblToDate.Location = New System.Drawing.Point(510, 45)
        Me.lblToDate.Name = "lblToDate"
        Me.lblToDate.Text = "To"
        Me.dtpToDate.CustomFormat = "dd-MM-yyyy"
        Me.dtpToDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpToDate.Location = New System.Drawing.Point(549, 41)
        Me.dtpToDate.Name = "dtpToDate"
        Me.dtpToDate.Size = New System.Drawing.Size(145, 27)
        Me.dtpToDate.TabIndex = 2
        '
        'Buttons
        '
        Me.cmdOK.BackColor = System.Drawing.Color.FromArgb(10, 92, 167)
        Me.cmdOK.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdOK.ForeColor = System.Drawing.Color.White
        Me.cmdOK.Location = New System.Drawing.Point(700, 8)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(80, 60)
        Me.cmdOK.TabIndex = 3
        Me.cmdOK.Text = "&OK"
        Me.cmdPrint.BackColor = System.Drawing.Color.Green
        Me.cmdPrint.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdPrint.ForeColor = System.Drawing.Color.White
        Me.cmdPrint.Location = New System.Drawing.Point(784, 8)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(80, 60)
        Me.cmdPrint.TabIndex = 4
        Me.cmdPrint.Text = "&Print"
        Me.cmdPrintSlips.BackColor = System.Drawing.Color.DarkCyan
        Me.cmdPrintSlips.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdPrintSlips.ForeColor = System.Drawing.Color.White
        Me.cmdPrintSlips.Location = New System.Drawing.Point(868, 8)
        Me.cmdPrintSlips.Name = "cmdPrintSlips"
        Me.cmdPrintSlips.Size = New System.Drawing.Size(80, 60)
        Me.cmdPrintSlips.TabIndex = 5
        Me.cmdPrintSlips.Text = "&Slips"
        Me.cmdClose.BackColor = System.Drawing.Color.Gray
        Me.cmdClose.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdClose.ForeColor = System.Drawing.Color.White
        Me.cmdClose.Location = New System.Drawing.Point(952, 8)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(80, 60)
        Me.cmdClose.TabIndex = 6
        Me.cmdClose.Text = "&Close"
        Me.chkDirectPrint.AutoSize = True
        Me.chkDirectPrint.Location = New System.Drawing.Point(868, 72)
        Me.chkDirectPrint.Name = "chkDirectPrint"
        Me.chkDirectPrint.TabIndex = 7
        Me.chkDirectPrint.Text = "Direct Print"
        '
        'Farmer
        '
        Me.lblFarmerName.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Me.lblFarmerName.Location = New System.Drawing.Point(12, 74)
        Me.lblFarmerName.Name = "lblFarmerName"
        Me.lblFarmerName.Size = New System.Drawing.Size(264, 26)
        Me.lblPrintName.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Me.lblPrintName.Location = New System.Drawing.Point(282, 74)
        Me.lblPrintName.Name = "lblPrintName"
        Me.lblPrintName.Size = New System.Drawing.Size(264, 26)
        Me.lblMobile.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Me.lblMobile.Location = New System.Drawing.Point(552, 74)
        Me.lblMobile.Name = "lblMobile"
        Me.lblMobile.Size = New System.Drawing.Size(177, 26)
        '
        'Grids
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 104)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "MILK PURCHASE"
        Me.Grid1.AllowUserToAddRows = False
        Me.Grid1.AllowUserToDeleteRows = False
        Me.Grid1.BackgroundColor = System.Drawing.Color.White
        Me.Grid1.Font = New System.Drawing.Font("Calibri", 9.75!)
        Me.Grid1.Location = New System.Drawing.Point(12, 124)
        Me.Grid1.Name = "Grid1"
        Me.Grid1.ReadOnly = True
        Me.Grid1.RowHeadersVisible = False
        Me.Grid1.Size = New System.Drawing.Size(1020, 196)
        Me.Grid1.TabIndex = 8
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 322)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "MILK SALE"
        Me.Grid2.AllowUserToAddRows = False
        Me.Grid2.AllowUserToDeleteRows = False
        Me.Grid2.BackgroundColor = System.Drawing.Color.White
        Me.Grid2.Font = New System.Drawing.Font("Calibri", 9.75!)
        Me.Grid2.Location = New System.Drawing.Point(12, 342)
        Me.Grid2.Name = "Grid2"
        Me.Grid2.ReadOnly = True
        Me.Grid2.RowHeadersVisible = False
        Me.Grid2.Size = New System.Drawing.Size(1020, 120)
        Me.Grid2.TabIndex = 9
        '
        'Panel2: totals
        '
        Me.Panel2.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label4, Me.txtTotal4, Me.Label5, Me.txtTotal6, Me.Label6, Me.txtTotal7, Me.lblV1, Me.txtAverageRate, Me.Label7, Me.txtTotal8, Me.Label8, Me.txtTotal9, Me.Label13, Me.txtStockPrch, Me.Label11, Me.txtTotal1, Me.Label9, Me.txtTotal2, Me.Label10, Me.txtTotal3, Me.Label12, Me.txtTotal5})
        Me.Panel2.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Panel2.Location = New System.Drawing.Point(12, 466)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1020, 52)
        Me.Panel2.TabIndex = 10
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(4, 2)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Opening Bal."
        Me.txtTotal4.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        Me.txtTotal4.Location = New System.Drawing.Point(4, 20)
        Me.txtTotal4.Name = "txtTotal4"
        Me.txtTotal4.Size = New System.Drawing.Size(90, 23)
        Me.txtTotal4.TabIndex = 0
        Me.txtTotal4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(96, 2)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Purchase Ltr"
        Me.txtTotal6.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        Me.txtTotal6.Location = New System.Drawing.Point(96, 20)
        Me.txtTotal6.Name = "txtTotal6"
        Me.txtTotal6.Size = New System.Drawing.Size(90, 23)
        Me.txtTotal6.TabIndex = 1
        Me.txtTotal6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(188, 2)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "Purchase Amt"
        Me.txtTotal7.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        Me.txtTotal7.Location = New System.Drawing.Point(188, 20)
        Me.txtTotal7.Name = "txtTotal7"
        Me.txtTotal7.Size = New System.Drawing.Size(90, 23)
        Me.txtTotal7.TabIndex = 2
        Me.txtTotal7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lblV1.AutoSize = True
        Me.lblV1.Location = New System.Drawing.Point(280, 2)
        Me.lblV1.Name = "lblV1"
        Me.lblV1.Text = "Avg. Rate"
        Me.txtAverageRate.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        Me.txtAverageRate.Location = New System.Drawing.Point(280, 20)
        Me.txtAverageRate.Name = "txtAverageRate"
        Me.txtAverageRate.Size = New System.Drawing.Size(90, 23)
        Me.txtAverageRate.TabIndex = 3
        Me.txtAverageRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(372, 2)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "Sale Ltr"
        Me.txtTotal8.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        Me.txtTotal8.Location = New System.Drawing.Point(372, 20)
        Me.txtTotal8.Name = "txtTotal8"
        Me.txtTotal8.Size = New System.Drawing.Size(90, 23)
        Me.txtTotal8.TabIndex = 4
        Me.txtTotal8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(464, 2)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "Sale Amt"
        Me.txtTotal9.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        Me.txtTotal9.Location = New System.Drawing.Point(464, 20)
        Me.txtTotal9.Name = "txtTotal9"
        Me.txtTotal9.Size = New System.Drawing.Size(90, 23)
        Me.txtTotal9.TabIndex = 5
        Me.txtTotal9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(556, 2)
        Me.Label13.Name = "Label13"
        Me.Label13.Text = "Stock Prch."
        Me.txtStockPrch.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        Me.txtStockPrch.Location = New System.Drawing.Point(556, 20)
        Me.txtStockPrch.Name = "txtStockPrch"
        Me.txtStockPrch.Size = New System.Drawing.Size(90, 23)
        Me.txtStockPrch.TabIndex = 6
        Me.txtStockPrch.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(648, 2)
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "Stock Sale"
        Me.txtTotal1.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        Me.txtTotal1.Location = New System.Drawing.Point(648, 20)
        Me.txtTotal1.Name = "txtTotal1"
        Me.txtTotal1.Size = New System.Drawing.Size(90, 23)
        Me.txtTotal1.TabIndex = 7
        Me.txtTotal1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(740, 2)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "Payment"
        Me.txtTotal2.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        Me.txtTotal2.Location = New System.Drawing.Point(740, 20)
        Me.txtTotal2.Name = "txtTotal2"
        Me.txtTotal2.Size = New System.Drawing.Size(90, 23)
        Me.txtTotal2.TabIndex = 8
        Me.txtTotal2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(832, 2)
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "Receipt"
        Me.txtTotal3.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        Me.txtTotal3.Location = New System.Drawing.Point(832, 20)
        Me.txtTotal3.Name = "txtTotal3"
        Me.txtTotal3.Size = New System.Drawing.Size(90, 23)
        Me.txtTotal3.TabIndex = 9
        Me.txtTotal3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(924, 2)
        Me.Label12.Name = "Label12"
        Me.Label12.Text = "Closing Bal."
        Me.txtTotal5.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        Me.txtTotal5.Location = New System.Drawing.Point(924, 20)
        Me.txtTotal5.Name = "txtTotal5"
        Me.txtTotal5.Size = New System.Drawing.Size(90, 23)
        Me.txtTotal5.TabIndex = 10
        Me.txtTotal5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(12, 528)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(1020, 23)
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar1.TabIndex = 11
        Me.ProgressBar1.Visible = False
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape4, Me.LineShape3, Me.LineShape1, Me.LineShape2})
        Me.ShapeContainer1.Size = New System.Drawing.Size(1044, 562)
        Me.ShapeContainer1.TabIndex = 34
        Me.ShapeContainer1.TabStop = False
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 66
        Me.LineShape1.X2 = 240
        Me.LineShape1.Y1 = 54
        Me.LineShape1.Y2 = 54
        Me.LineShape2.Name = "LineShape2"
        Me.LineShape2.X1 = 66
        Me.LineShape2.X2 = 240
        Me.LineShape2.Y1 = 58
        Me.LineShape2.Y2 = 58
        Me.LineShape3.Name = "LineShape3"
        Me.LineShape3.X1 = 66
        Me.LineShape3.X2 = 240
        Me.LineShape3.Y1 = 14
        Me.LineShape3.Y2 = 14
        Me.LineShape4.Name = "LineShape4"
        Me.LineShape4.X1 = 66
        Me.LineShape4.X2 = 240
        Me.LineShape4.Y1 = 18
        Me.LineShape4.Y2 = 18
        '
        'frmFarmerPassBook
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1044, 562)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "frmFarmerPassBook"
        Me.Text = "frmFarmerPassBook"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.fraLv.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
