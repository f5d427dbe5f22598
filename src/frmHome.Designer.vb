<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHome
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHome))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.ProgressBarCM = New System.Windows.Forms.ProgressBar()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.fraVideos = New System.Windows.Forms.Panel()
        Me.lblVideoID = New System.Windows.Forms.Label()
        Me.lblSeeVideo = New System.Windows.Forms.Label()
        Me.lblVideoLink = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.lblVideoTitle = New System.Windows.Forms.Label()
        Me.lblClose3 = New System.Windows.Forms.Label()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.ShapeContainer2 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.RectangleShape1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.lblVideoDescriptions = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.lblKeyNoDetails = New System.Windows.Forms.Label()
        Me.lblLicNoMessage = New System.Windows.Forms.Label()
        Me.fraCalender = New System.Windows.Forms.Panel()
        Me.lblDay = New System.Windows.Forms.Label()
        Me.lblMonth = New System.Windows.Forms.Label()
        Me.lblDate = New System.Windows.Forms.Label()
        Me.PicCalender = New System.Windows.Forms.PictureBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.ProgressCMBlank = New System.Windows.Forms.PictureBox()
        Me.ProgressCMColor = New System.Windows.Forms.PictureBox()
        Me.lblCMQty = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Pic1 = New System.Windows.Forms.PictureBox()
        Me.Pic2 = New System.Windows.Forms.PictureBox()
        Me.lblBMQty = New System.Windows.Forms.Label()
        Me.lblProductVersion = New System.Windows.Forms.Label()
        Me.lblProductName1 = New System.Windows.Forms.Label()
        Me.lblProductName = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.fraShortcutKeys = New System.Windows.Forms.FlowLayoutPanel()
        Me.lblFarmerShrt = New System.Windows.Forms.Button()
        Me.lblMilkPrchShrt = New System.Windows.Forms.Button()
        Me.lblPrchRegShrt = New System.Windows.Forms.Button()
        Me.lblMilkSaleShrt = New System.Windows.Forms.Button()
        Me.lblSaleRegShrt = New System.Windows.Forms.Button()
        Me.lblFarmerBillShrt = New System.Windows.Forms.Button()
        Me.lblPassBookShrt = New System.Windows.Forms.Button()
        Me.lblPaymentShrt = New System.Windows.Forms.Button()
        Me.lblReceiptShrt = New System.Windows.Forms.Button()
        Me.lblLedgerShrt = New System.Windows.Forms.Button()
        Me.lblProfitLossSht = New System.Windows.Forms.Button()
        Me.lblStockLedger = New System.Windows.Forms.Button()
        Me.lblMilkRate = New System.Windows.Forms.Button()
        Me.lblItemList = New System.Windows.Forms.Button()
        Me.lblOustanding = New System.Windows.Forms.Button()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.lblRefresh = New System.Windows.Forms.Label()
        Me.lblLoginUserName = New System.Windows.Forms.Label()
        Me.lblTime = New System.Windows.Forms.Label()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.fraVideos.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.fraCalender.SuspendLayout()
        CType(Me.PicCalender, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.ProgressCMBlank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressCMColor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.Pic1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.fraShortcutKeys.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ProgressBar1)
        Me.GroupBox1.Controls.Add(Me.ProgressBarCM)
        Me.GroupBox1.Location = New System.Drawing.Point(475, 283)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(88, 109)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "GroupBox1"
        Me.GroupBox1.Visible = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(18, 27)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(88, 25)
        Me.ProgressBar1.TabIndex = 2
        '
        'ProgressBarCM
        '
        Me.ProgressBarCM.Location = New System.Drawing.Point(18, 76)
        Me.ProgressBarCM.Name = "ProgressBarCM"
        Me.ProgressBarCM.Size = New System.Drawing.Size(46, 84)
        Me.ProgressBarCM.TabIndex = 1
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 500
        '
        'fraVideos
        '
        Me.fraVideos.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.fraVideos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fraVideos.Controls.Add(Me.lblVideoID)
        Me.fraVideos.Controls.Add(Me.lblSeeVideo)
        Me.fraVideos.Controls.Add(Me.lblVideoLink)
        Me.fraVideos.Controls.Add(Me.Panel4)
        Me.fraVideos.Controls.Add(Me.ShapeContainer2)
        Me.fraVideos.Controls.Add(Me.lblVideoDescriptions)
        Me.fraVideos.Location = New System.Drawing.Point(404, 150)
        Me.fraVideos.Name = "fraVideos"
        Me.fraVideos.Size = New System.Drawing.Size(553, 309)
        Me.fraVideos.TabIndex = 193
        Me.fraVideos.Visible = False
        '
        'lblVideoID
        '
        Me.lblVideoID.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblVideoID.BackColor = System.Drawing.Color.LightSlateGray
        Me.lblVideoID.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVideoID.ForeColor = System.Drawing.Color.White
        Me.lblVideoID.Location = New System.Drawing.Point(29, 283)
        Me.lblVideoID.Name = "lblVideoID"
        Me.lblVideoID.Size = New System.Drawing.Size(10, 19)
        Me.lblVideoID.TabIndex = 193
        Me.lblVideoID.Visible = False
        '
        'lblSeeVideo
        '
        Me.lblSeeVideo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSeeVideo.AutoSize = True
        Me.lblSeeVideo.Font = New System.Drawing.Font("Calibri", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSeeVideo.ForeColor = System.Drawing.Color.Navy
        Me.lblSeeVideo.Location = New System.Drawing.Point(224, 283)
        Me.lblSeeVideo.Name = "lblSeeVideo"
        Me.lblSeeVideo.Size = New System.Drawing.Size(96, 19)
        Me.lblSeeVideo.TabIndex = 32
        Me.lblSeeVideo.Text = "Watch Video"
        '
        'lblVideoLink
        '
        Me.lblVideoLink.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblVideoLink.BackColor = System.Drawing.Color.LightSlateGray
        Me.lblVideoLink.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVideoLink.ForeColor = System.Drawing.Color.White
        Me.lblVideoLink.Location = New System.Drawing.Point(13, 283)
        Me.lblVideoLink.Name = "lblVideoLink"
        Me.lblVideoLink.Size = New System.Drawing.Size(10, 19)
        Me.lblVideoLink.TabIndex = 31
        Me.lblVideoLink.Visible = False
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.lblVideoTitle)
        Me.Panel4.Controls.Add(Me.lblClose3)
        Me.Panel4.Controls.Add(Me.lblTitle)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(551, 26)
        Me.Panel4.TabIndex = 29
        '
        'lblVideoTitle
        '
        Me.lblVideoTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblVideoTitle.AutoSize = True
        Me.lblVideoTitle.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVideoTitle.ForeColor = System.Drawing.Color.White
        Me.lblVideoTitle.Location = New System.Drawing.Point(3, 3)
        Me.lblVideoTitle.Name = "lblVideoTitle"
        Me.lblVideoTitle.Size = New System.Drawing.Size(0, 19)
        Me.lblVideoTitle.TabIndex = 28
        '
        'lblClose3
        '
        Me.lblClose3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblClose3.AutoSize = True
        Me.lblClose3.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClose3.ForeColor = System.Drawing.Color.White
        Me.lblClose3.Location = New System.Drawing.Point(526, 3)
        Me.lblClose3.Name = "lblClose3"
        Me.lblClose3.Size = New System.Drawing.Size(18, 19)
        Me.lblClose3.TabIndex = 27
        Me.lblClose3.Text = "X"
        '
        'lblTitle
        '
        Me.lblTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.White
        Me.lblTitle.Location = New System.Drawing.Point(12, 3)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(0, 19)
        Me.lblTitle.TabIndex = 26
        '
        'ShapeContainer2
        '
        Me.ShapeContainer2.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer2.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer2.Name = "ShapeContainer2"
        Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.RectangleShape1})
        Me.ShapeContainer2.Size = New System.Drawing.Size(551, 307)
        Me.ShapeContainer2.TabIndex = 33
        Me.ShapeContainer2.TabStop = False
        '
        'RectangleShape1
        '
        Me.RectangleShape1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RectangleShape1.BorderWidth = 2
        Me.RectangleShape1.CornerRadius = 15
        Me.RectangleShape1.Location = New System.Drawing.Point(0, 1)
        Me.RectangleShape1.Name = "RectangleShape1"
        Me.RectangleShape1.Size = New System.Drawing.Size(550, 305)
        '
        'lblVideoDescriptions
        '
        Me.lblVideoDescriptions.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblVideoDescriptions.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVideoDescriptions.ForeColor = System.Drawing.Color.Black
        Me.lblVideoDescriptions.Location = New System.Drawing.Point(5, 29)
        Me.lblVideoDescriptions.Name = "lblVideoDescriptions"
        Me.lblVideoDescriptions.Size = New System.Drawing.Size(537, 245)
        Me.lblVideoDescriptions.TabIndex = 30
        '
        'Panel5
        '
        Me.Panel5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel5.BackColor = System.Drawing.Color.SeaGreen
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.lblKeyNoDetails)
        Me.Panel5.Location = New System.Drawing.Point(189, 632)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(1171, 18)
        Me.Panel5.TabIndex = 194
        '
        'lblKeyNoDetails
        '
        Me.lblKeyNoDetails.AutoSize = True
        Me.lblKeyNoDetails.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKeyNoDetails.ForeColor = System.Drawing.Color.White
        Me.lblKeyNoDetails.Location = New System.Drawing.Point(5, -1)
        Me.lblKeyNoDetails.Name = "lblKeyNoDetails"
        Me.lblKeyNoDetails.Size = New System.Drawing.Size(0, 18)
        Me.lblKeyNoDetails.TabIndex = 7
        '
        'lblLicNoMessage
        '
        Me.lblLicNoMessage.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblLicNoMessage.AutoSize = True
        Me.lblLicNoMessage.BackColor = System.Drawing.Color.Crimson
        Me.lblLicNoMessage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblLicNoMessage.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLicNoMessage.ForeColor = System.Drawing.Color.White
        Me.lblLicNoMessage.Location = New System.Drawing.Point(584, 572)
        Me.lblLicNoMessage.Name = "lblLicNoMessage"
        Me.lblLicNoMessage.Size = New System.Drawing.Size(192, 21)
        Me.lblLicNoMessage.TabIndex = 195
        Me.lblLicNoMessage.Text = "Dont Pay In Saving Accunt"
        '
        'fraCalender
        '
        Me.fraCalender.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fraCalender.BackColor = System.Drawing.Color.GhostWhite
        Me.fraCalender.Controls.Add(Me.lblDay)
        Me.fraCalender.Controls.Add(Me.lblMonth)
        Me.fraCalender.Controls.Add(Me.lblDate)
        Me.fraCalender.Controls.Add(Me.PicCalender)
        Me.fraCalender.Location = New System.Drawing.Point(1188, 7)
        Me.fraCalender.Name = "fraCalender"
        Me.fraCalender.Size = New System.Drawing.Size(160, 155)
        Me.fraCalender.TabIndex = 196
        '
        'lblDay
        '
        Me.lblDay.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDay.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(36, Byte), Integer))
        Me.lblDay.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDay.ForeColor = System.Drawing.Color.White
        Me.lblDay.Location = New System.Drawing.Point(18, 119)
        Me.lblDay.Name = "lblDay"
        Me.lblDay.Size = New System.Drawing.Size(119, 15)
        Me.lblDay.TabIndex = 3
        Me.lblDay.Text = "September-2017"
        Me.lblDay.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMonth
        '
        Me.lblMonth.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblMonth.BackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.lblMonth.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonth.ForeColor = System.Drawing.Color.White
        Me.lblMonth.Location = New System.Drawing.Point(18, 32)
        Me.lblMonth.Name = "lblMonth"
        Me.lblMonth.Size = New System.Drawing.Size(119, 15)
        Me.lblMonth.TabIndex = 2
        Me.lblMonth.Text = "September-2017"
        Me.lblMonth.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDate
        '
        Me.lblDate.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblDate.AutoSize = True
        Me.lblDate.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(36, Byte), Integer))
        Me.lblDate.Font = New System.Drawing.Font("Calibri", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDate.ForeColor = System.Drawing.Color.White
        Me.lblDate.Location = New System.Drawing.Point(43, 57)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(73, 59)
        Me.lblDate.TabIndex = 1
        Me.lblDate.Text = "29"
        Me.lblDate.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PicCalender
        '
        Me.PicCalender.BackColor = System.Drawing.Color.GhostWhite
        Me.PicCalender.BackgroundImage = My.Resources.Resources.calender12
        Me.PicCalender.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PicCalender.Location = New System.Drawing.Point(3, 3)
        Me.PicCalender.Name = "PicCalender"
        Me.PicCalender.Size = New System.Drawing.Size(154, 149)
        Me.PicCalender.TabIndex = 0
        Me.PicCalender.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackgroundImage = CType(resources.GetObject("Panel2.BackgroundImage"), System.Drawing.Image)
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel2.Controls.Add(Me.ProgressCMBlank)
        Me.Panel2.Controls.Add(Me.ProgressCMColor)
        Me.Panel2.Controls.Add(Me.lblCMQty)
        Me.Panel2.Location = New System.Drawing.Point(940, 369)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(200, 263)
        Me.Panel2.TabIndex = 7
        '
        'ProgressCMBlank
        '
        Me.ProgressCMBlank.Location = New System.Drawing.Point(99, 28)
        Me.ProgressCMBlank.Name = "ProgressCMBlank"
        Me.ProgressCMBlank.Size = New System.Drawing.Size(21, 206)
        Me.ProgressCMBlank.TabIndex = 52
        Me.ProgressCMBlank.TabStop = False
        '
        'ProgressCMColor
        '
        Me.ProgressCMColor.BackgroundImage = My.Resources.Resources.colorbar
        Me.ProgressCMColor.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ProgressCMColor.Location = New System.Drawing.Point(99, 28)
        Me.ProgressCMColor.Name = "ProgressCMColor"
        Me.ProgressCMColor.Size = New System.Drawing.Size(21, 206)
        Me.ProgressCMColor.TabIndex = 53
        Me.ProgressCMColor.TabStop = False
        '
        'lblCMQty
        '
        Me.lblCMQty.AutoSize = True
        Me.lblCMQty.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCMQty.Location = New System.Drawing.Point(4, 26)
        Me.lblCMQty.Name = "lblCMQty"
        Me.lblCMQty.Size = New System.Drawing.Size(0, 14)
        Me.lblCMQty.TabIndex = 48
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.Controls.Add(Me.Pic1)
        Me.Panel1.Controls.Add(Me.Pic2)
        Me.Panel1.Controls.Add(Me.lblBMQty)
        Me.Panel1.Location = New System.Drawing.Point(1146, 369)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(200, 263)
        Me.Panel1.TabIndex = 2
        '
        'Pic1
        '
        Me.Pic1.Location = New System.Drawing.Point(67, 28)
        Me.Pic1.Name = "Pic1"
        Me.Pic1.Size = New System.Drawing.Size(21, 206)
        Me.Pic1.TabIndex = 51
        Me.Pic1.TabStop = False
        '
        'Pic2
        '
        Me.Pic2.BackgroundImage = My.Resources.Resources.colorbar
        Me.Pic2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Pic2.Location = New System.Drawing.Point(67, 28)
        Me.Pic2.Name = "Pic2"
        Me.Pic2.Size = New System.Drawing.Size(21, 206)
        Me.Pic2.TabIndex = 50
        Me.Pic2.TabStop = False
        '
        'lblBMQty
        '
        Me.lblBMQty.AutoSize = True
        Me.lblBMQty.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBMQty.Location = New System.Drawing.Point(129, 28)
        Me.lblBMQty.Name = "lblBMQty"
        Me.lblBMQty.Size = New System.Drawing.Size(0, 14)
        Me.lblBMQty.TabIndex = 49
        '
        'lblProductVersion
        '
        Me.lblProductVersion.AutoSize = True
        Me.lblProductVersion.BackColor = System.Drawing.Color.GhostWhite
        Me.lblProductVersion.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblProductVersion.Font = New System.Drawing.Font("Myanmar Text", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProductVersion.ForeColor = System.Drawing.Color.SeaGreen
        Me.lblProductVersion.Location = New System.Drawing.Point(196, 82)
        Me.lblProductVersion.Name = "lblProductVersion"
        Me.lblProductVersion.Size = New System.Drawing.Size(269, 51)
        Me.lblProductVersion.TabIndex = 199
        Me.lblProductVersion.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblProductName1
        '
        Me.lblProductName1.AutoSize = True
        Me.lblProductName1.BackColor = System.Drawing.Color.GhostWhite
        Me.lblProductName1.Font = New System.Drawing.Font("Myanmar Text", 48.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProductName1.ForeColor = System.Drawing.Color.Black
        Me.lblProductName1.Location = New System.Drawing.Point(190, 0)
        Me.lblProductName1.Name = "lblProductName1"
        Me.lblProductName1.Size = New System.Drawing.Size(0, 114)
        Me.lblProductName1.TabIndex = 198
        '
        'lblProductName
        '
        Me.lblProductName.AutoSize = True
        Me.lblProductName.BackColor = System.Drawing.Color.GhostWhite
        Me.lblProductName.Font = New System.Drawing.Font("Myanmar Text", 48.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProductName.ForeColor = System.Drawing.Color.MediumSeaGreen
        Me.lblProductName.Location = New System.Drawing.Point(3, 0)
        Me.lblProductName.Name = "lblProductName"
        Me.lblProductName.Size = New System.Drawing.Size(181, 114)
        Me.lblProductName.TabIndex = 197
        Me.lblProductName.Text = "Milk"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.Controls.Add(Me.lblProductName, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblProductName1, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblProductVersion, 2, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(191, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(468, 133)
        Me.TableLayoutPanel1.TabIndex = 200
        '
        'fraShortcutKeys
        '
        Me.fraShortcutKeys.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.fraShortcutKeys.Controls.Add(Me.lblFarmerShrt)
        Me.fraShortcutKeys.Controls.Add(Me.lblMilkPrchShrt)
        Me.fraShortcutKeys.Controls.Add(Me.lblPrchRegShrt)
        Me.fraShortcutKeys.Controls.Add(Me.lblMilkSaleShrt)
        Me.fraShortcutKeys.Controls.Add(Me.lblSaleRegShrt)
        Me.fraShortcutKeys.Controls.Add(Me.lblFarmerBillShrt)
        Me.fraShortcutKeys.Controls.Add(Me.lblPassBookShrt)
        Me.fraShortcutKeys.Controls.Add(Me.lblPaymentShrt)
        Me.fraShortcutKeys.Controls.Add(Me.lblReceiptShrt)
        Me.fraShortcutKeys.Controls.Add(Me.lblLedgerShrt)
        Me.fraShortcutKeys.Controls.Add(Me.lblProfitLossSht)
        Me.fraShortcutKeys.Controls.Add(Me.lblStockLedger)
        Me.fraShortcutKeys.Controls.Add(Me.lblMilkRate)
        Me.fraShortcutKeys.Controls.Add(Me.lblItemList)
        Me.fraShortcutKeys.Controls.Add(Me.lblOustanding)
        Me.fraShortcutKeys.Controls.Add(Me.Panel6)
        Me.fraShortcutKeys.Dock = System.Windows.Forms.DockStyle.Left
        Me.fraShortcutKeys.Location = New System.Drawing.Point(0, 0)
        Me.fraShortcutKeys.Margin = New System.Windows.Forms.Padding(0)
        Me.fraShortcutKeys.Name = "fraShortcutKeys"
        Me.fraShortcutKeys.Size = New System.Drawing.Size(189, 650)
        Me.fraShortcutKeys.TabIndex = 201
        '
        'lblFarmerShrt
        '
        Me.lblFarmerShrt.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblFarmerShrt.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.lblFarmerShrt.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.lblFarmerShrt.FlatAppearance.BorderSize = 0
        Me.lblFarmerShrt.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SeaGreen
        Me.lblFarmerShrt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.fraShortcutKeys.SetFlowBreak(Me.lblFarmerShrt, True)
        Me.lblFarmerShrt.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFarmerShrt.ForeColor = System.Drawing.Color.White
        Me.lblFarmerShrt.Location = New System.Drawing.Point(3, 3)
        Me.lblFarmerShrt.Name = "lblFarmerShrt"
        Me.lblFarmerShrt.Size = New System.Drawing.Size(185, 28)
        Me.lblFarmerShrt.TabIndex = 1
        Me.lblFarmerShrt.Text = "Ctrl + A - Farmers"
        Me.lblFarmerShrt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblFarmerShrt.UseVisualStyleBackColor = False
        '
        'lblMilkPrchShrt
        '
        Me.lblMilkPrchShrt.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblMilkPrchShrt.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.lblMilkPrchShrt.FlatAppearance.BorderColor = System.Drawing.Color.Crimson
        Me.lblMilkPrchShrt.FlatAppearance.BorderSize = 0
        Me.lblMilkPrchShrt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblMilkPrchShrt.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMilkPrchShrt.ForeColor = System.Drawing.Color.White
        Me.lblMilkPrchShrt.Location = New System.Drawing.Point(3, 37)
        Me.lblMilkPrchShrt.Name = "lblMilkPrchShrt"
        Me.lblMilkPrchShrt.Size = New System.Drawing.Size(185, 28)
        Me.lblMilkPrchShrt.TabIndex = 2
        Me.lblMilkPrchShrt.Text = "Ctrl + B - Milk Purchase"
        Me.lblMilkPrchShrt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblMilkPrchShrt.UseVisualStyleBackColor = False
        '
        'lblPrchRegShrt
        '
        Me.lblPrchRegShrt.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPrchRegShrt.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.lblPrchRegShrt.FlatAppearance.BorderColor = System.Drawing.Color.Crimson
        Me.lblPrchRegShrt.FlatAppearance.BorderSize = 0
        Me.lblPrchRegShrt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblPrchRegShrt.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrchRegShrt.ForeColor = System.Drawing.Color.White
        Me.lblPrchRegShrt.Location = New System.Drawing.Point(3, 71)
        Me.lblPrchRegShrt.Name = "lblPrchRegShrt"
        Me.lblPrchRegShrt.Size = New System.Drawing.Size(185, 28)
        Me.lblPrchRegShrt.TabIndex = 3
        Me.lblPrchRegShrt.Text = "Ctrl + C - Milk Register"
        Me.lblPrchRegShrt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblPrchRegShrt.UseVisualStyleBackColor = False
        '
        'lblMilkSaleShrt
        '
        Me.lblMilkSaleShrt.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblMilkSaleShrt.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.lblMilkSaleShrt.FlatAppearance.BorderColor = System.Drawing.Color.Crimson
        Me.lblMilkSaleShrt.FlatAppearance.BorderSize = 0
        Me.lblMilkSaleShrt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblMilkSaleShrt.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMilkSaleShrt.ForeColor = System.Drawing.Color.White
        Me.lblMilkSaleShrt.Location = New System.Drawing.Point(3, 105)
        Me.lblMilkSaleShrt.Name = "lblMilkSaleShrt"
        Me.lblMilkSaleShrt.Size = New System.Drawing.Size(185, 28)
        Me.lblMilkSaleShrt.TabIndex = 4
        Me.lblMilkSaleShrt.Text = "Ctrl + D - Milk Sale"
        Me.lblMilkSaleShrt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblMilkSaleShrt.UseVisualStyleBackColor = False
        '
        'lblSaleRegShrt
        '
        Me.lblSaleRegShrt.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSaleRegShrt.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.lblSaleRegShrt.FlatAppearance.BorderColor = System.Drawing.Color.Crimson
        Me.lblSaleRegShrt.FlatAppearance.BorderSize = 0
        Me.lblSaleRegShrt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblSaleRegShrt.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSaleRegShrt.ForeColor = System.Drawing.Color.White
        Me.lblSaleRegShrt.Location = New System.Drawing.Point(3, 139)
        Me.lblSaleRegShrt.Name = "lblSaleRegShrt"
        Me.lblSaleRegShrt.Size = New System.Drawing.Size(185, 28)
        Me.lblSaleRegShrt.TabIndex = 5
        Me.lblSaleRegShrt.Text = "Ctrl + E - Sale Register"
        Me.lblSaleRegShrt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblSaleRegShrt.UseVisualStyleBackColor = False
        '
        'lblFarmerBillShrt
        '
        Me.lblFarmerBillShrt.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblFarmerBillShrt.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.lblFarmerBillShrt.FlatAppearance.BorderColor = System.Drawing.Color.Crimson
        Me.lblFarmerBillShrt.FlatAppearance.BorderSize = 0
        Me.lblFarmerBillShrt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblFarmerBillShrt.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFarmerBillShrt.ForeColor = System.Drawing.Color.White
        Me.lblFarmerBillShrt.Location = New System.Drawing.Point(3, 173)
        Me.lblFarmerBillShrt.Name = "lblFarmerBillShrt"
        Me.lblFarmerBillShrt.Size = New System.Drawing.Size(186, 28)
        Me.lblFarmerBillShrt.TabIndex = 6
        Me.lblFarmerBillShrt.Text = "Ctrl + F - Farmer Bill"
        Me.lblFarmerBillShrt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblFarmerBillShrt.UseVisualStyleBackColor = False
        '
        'lblPassBookShrt
        '
        Me.lblPassBookShrt.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPassBookShrt.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.lblPassBookShrt.FlatAppearance.BorderColor = System.Drawing.Color.Crimson
        Me.lblPassBookShrt.FlatAppearance.BorderSize = 0
        Me.lblPassBookShrt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblPassBookShrt.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPassBookShrt.ForeColor = System.Drawing.Color.White
        Me.lblPassBookShrt.Location = New System.Drawing.Point(3, 207)
        Me.lblPassBookShrt.Name = "lblPassBookShrt"
        Me.lblPassBookShrt.Size = New System.Drawing.Size(186, 28)
        Me.lblPassBookShrt.TabIndex = 7
        Me.lblPassBookShrt.Text = "Ctrl + G - Pass Book"
        Me.lblPassBookShrt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblPassBookShrt.UseVisualStyleBackColor = False
        '
        'lblPaymentShrt
        '
        Me.lblPaymentShrt.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPaymentShrt.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.lblPaymentShrt.FlatAppearance.BorderColor = System.Drawing.Color.Crimson
        Me.lblPaymentShrt.FlatAppearance.BorderSize = 0
        Me.lblPaymentShrt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblPaymentShrt.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPaymentShrt.ForeColor = System.Drawing.Color.White
        Me.lblPaymentShrt.Location = New System.Drawing.Point(3, 241)
        Me.lblPaymentShrt.Name = "lblPaymentShrt"
        Me.lblPaymentShrt.Size = New System.Drawing.Size(185, 28)
        Me.lblPaymentShrt.TabIndex = 8
        Me.lblPaymentShrt.Text = "Ctrl + H - Payment"
        Me.lblPaymentShrt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblPaymentShrt.UseVisualStyleBackColor = False
        '
        'lblReceiptShrt
        '
        Me.lblReceiptShrt.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblReceiptShrt.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.lblReceiptShrt.FlatAppearance.BorderColor = System.Drawing.Color.Crimson
        Me.lblReceiptShrt.FlatAppearance.BorderSize = 0
        Me.lblReceiptShrt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblReceiptShrt.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReceiptShrt.ForeColor = System.Drawing.Color.White
        Me.lblReceiptShrt.Location = New System.Drawing.Point(3, 275)
        Me.lblReceiptShrt.Name = "lblReceiptShrt"
        Me.lblReceiptShrt.Size = New System.Drawing.Size(185, 28)
        Me.lblReceiptShrt.TabIndex = 9
        Me.lblReceiptShrt.Text = "Ctrl + I - Receipt"
        Me.lblReceiptShrt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblReceiptShrt.UseVisualStyleBackColor = False
        '
        'lblLedgerShrt
        '
        Me.lblLedgerShrt.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblLedgerShrt.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.lblLedgerShrt.FlatAppearance.BorderColor = System.Drawing.Color.Crimson
        Me.lblLedgerShrt.FlatAppearance.BorderSize = 0
        Me.lblLedgerShrt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblLedgerShrt.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLedgerShrt.ForeColor = System.Drawing.Color.White
        Me.lblLedgerShrt.Location = New System.Drawing.Point(3, 309)
        Me.lblLedgerShrt.Name = "lblLedgerShrt"
        Me.lblLedgerShrt.Size = New System.Drawing.Size(186, 28)
        Me.lblLedgerShrt.TabIndex = 10
        Me.lblLedgerShrt.Text = "Ctrl + K - Ledger"
        Me.lblLedgerShrt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblLedgerShrt.UseVisualStyleBackColor = False
        '
        'lblProfitLossSht
        '
        Me.lblProfitLossSht.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblProfitLossSht.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.lblProfitLossSht.FlatAppearance.BorderColor = System.Drawing.Color.Crimson
        Me.lblProfitLossSht.FlatAppearance.BorderSize = 0
        Me.lblProfitLossSht.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblProfitLossSht.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProfitLossSht.ForeColor = System.Drawing.Color.White
        Me.lblProfitLossSht.Location = New System.Drawing.Point(3, 343)
        Me.lblProfitLossSht.Name = "lblProfitLossSht"
        Me.lblProfitLossSht.Size = New System.Drawing.Size(186, 28)
        Me.lblProfitLossSht.TabIndex = 11
        Me.lblProfitLossSht.Text = "Ctrl + L - Profit && Loss"
        Me.lblProfitLossSht.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblProfitLossSht.UseVisualStyleBackColor = False
        '
        'lblStockLedger
        '
        Me.lblStockLedger.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblStockLedger.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.lblStockLedger.FlatAppearance.BorderColor = System.Drawing.Color.Crimson
        Me.lblStockLedger.FlatAppearance.BorderSize = 0
        Me.lblStockLedger.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblStockLedger.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStockLedger.ForeColor = System.Drawing.Color.White
        Me.lblStockLedger.Location = New System.Drawing.Point(3, 377)
        Me.lblStockLedger.Name = "lblStockLedger"
        Me.lblStockLedger.Size = New System.Drawing.Size(185, 28)
        Me.lblStockLedger.TabIndex = 12
        Me.lblStockLedger.Text = "Ctrl + M - Stock Ledger"
        Me.lblStockLedger.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblStockLedger.UseVisualStyleBackColor = False
        '
        'lblMilkRate
        '
        Me.lblMilkRate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblMilkRate.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.lblMilkRate.FlatAppearance.BorderColor = System.Drawing.Color.Crimson
        Me.lblMilkRate.FlatAppearance.BorderSize = 0
        Me.lblMilkRate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblMilkRate.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMilkRate.ForeColor = System.Drawing.Color.White
        Me.lblMilkRate.Location = New System.Drawing.Point(3, 411)
        Me.lblMilkRate.Name = "lblMilkRate"
        Me.lblMilkRate.Size = New System.Drawing.Size(185, 28)
        Me.lblMilkRate.TabIndex = 13
        Me.lblMilkRate.Text = "Ctrl + N - Milk Rate List"
        Me.lblMilkRate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblMilkRate.UseVisualStyleBackColor = False
        '
        'lblItemList
        '
        Me.lblItemList.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblItemList.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.lblItemList.FlatAppearance.BorderColor = System.Drawing.Color.Crimson
        Me.lblItemList.FlatAppearance.BorderSize = 0
        Me.lblItemList.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblItemList.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItemList.ForeColor = System.Drawing.Color.White
        Me.lblItemList.Location = New System.Drawing.Point(3, 445)
        Me.lblItemList.Name = "lblItemList"
        Me.lblItemList.Size = New System.Drawing.Size(185, 28)
        Me.lblItemList.TabIndex = 14
        Me.lblItemList.Text = "Ctrl + O - Items List"
        Me.lblItemList.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblItemList.UseVisualStyleBackColor = False
        '
        'lblOustanding
        '
        Me.lblOustanding.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblOustanding.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.lblOustanding.FlatAppearance.BorderColor = System.Drawing.Color.Crimson
        Me.lblOustanding.FlatAppearance.BorderSize = 0
        Me.lblOustanding.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblOustanding.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOustanding.ForeColor = System.Drawing.Color.White
        Me.lblOustanding.Location = New System.Drawing.Point(3, 479)
        Me.lblOustanding.Name = "lblOustanding"
        Me.lblOustanding.Size = New System.Drawing.Size(185, 28)
        Me.lblOustanding.TabIndex = 15
        Me.lblOustanding.Text = "Ctrl + Q - Oustanding List"
        Me.lblOustanding.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblOustanding.UseVisualStyleBackColor = False
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.SeaGreen
        Me.Panel6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.lblRefresh)
        Me.Panel6.Controls.Add(Me.lblLoginUserName)
        Me.Panel6.Controls.Add(Me.lblTime)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(3, 513)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(186, 80)
        Me.Panel6.TabIndex = 19
        '
        'lblRefresh
        '
        Me.lblRefresh.AutoSize = True
        Me.lblRefresh.Font = New System.Drawing.Font("Calibri", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRefresh.ForeColor = System.Drawing.Color.White
        Me.lblRefresh.Location = New System.Drawing.Point(57, 26)
        Me.lblRefresh.Name = "lblRefresh"
        Me.lblRefresh.Size = New System.Drawing.Size(56, 18)
        Me.lblRefresh.TabIndex = 48
        Me.lblRefresh.Text = "Refresh"
        '
        'lblLoginUserName
        '
        Me.lblLoginUserName.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoginUserName.ForeColor = System.Drawing.Color.White
        Me.lblLoginUserName.Location = New System.Drawing.Point(0, 29)
        Me.lblLoginUserName.Name = "lblLoginUserName"
        Me.lblLoginUserName.Size = New System.Drawing.Size(169, 18)
        Me.lblLoginUserName.TabIndex = 1
        Me.lblLoginUserName.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTime
        '
        Me.lblTime.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTime.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTime.ForeColor = System.Drawing.Color.White
        Me.lblTime.Location = New System.Drawing.Point(0, 0)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(184, 18)
        Me.lblTime.TabIndex = 0
        Me.lblTime.Text = "Time : 03:49:00 PM"
        Me.lblTime.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        '
        'frmHome
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(1360, 650)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.fraShortcutKeys)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.fraCalender)
        Me.Controls.Add(Me.lblLicNoMessage)
        Me.Controls.Add(Me.fraVideos)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "frmHome"
        Me.Text = "frmHome"
        Me.GroupBox1.ResumeLayout(False)
        Me.fraVideos.ResumeLayout(False)
        Me.fraVideos.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.fraCalender.ResumeLayout(False)
        Me.fraCalender.PerformLayout()
        CType(Me.PicCalender, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.ProgressCMBlank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressCMColor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.Pic1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.fraShortcutKeys.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblBMQty As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents ProgressBarCM As System.Windows.Forms.ProgressBar
    Friend WithEvents Pic2 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic1 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ProgressCMBlank As System.Windows.Forms.PictureBox
    Friend WithEvents ProgressCMColor As System.Windows.Forms.PictureBox
    Friend WithEvents lblCMQty As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents fraVideos As System.Windows.Forms.Panel
    Friend WithEvents lblVideoID As System.Windows.Forms.Label
    Friend WithEvents lblSeeVideo As System.Windows.Forms.Label
    Friend WithEvents lblVideoLink As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents lblVideoTitle As System.Windows.Forms.Label
    Friend WithEvents lblClose3 As System.Windows.Forms.Label
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents ShapeContainer2 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents RectangleShape1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents lblVideoDescriptions As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents lblKeyNoDetails As System.Windows.Forms.Label
    Friend WithEvents lblLicNoMessage As System.Windows.Forms.Label
    Friend WithEvents fraCalender As System.Windows.Forms.Panel
    Friend WithEvents lblDay As System.Windows.Forms.Label
    Friend WithEvents lblMonth As System.Windows.Forms.Label
    Friend WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents PicCalender As System.Windows.Forms.PictureBox
    Friend WithEvents lblProductVersion As System.Windows.Forms.Label
    Friend WithEvents lblProductName1 As System.Windows.Forms.Label
    Friend WithEvents lblProductName As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents fraShortcutKeys As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents lblFarmerShrt As System.Windows.Forms.Button
    Friend WithEvents lblMilkPrchShrt As System.Windows.Forms.Button
    Friend WithEvents lblPrchRegShrt As System.Windows.Forms.Button
    Friend WithEvents lblMilkSaleShrt As System.Windows.Forms.Button
    Friend WithEvents lblSaleRegShrt As System.Windows.Forms.Button
    Friend WithEvents lblFarmerBillShrt As System.Windows.Forms.Button
    Friend WithEvents lblPassBookShrt As System.Windows.Forms.Button
    Friend WithEvents lblPaymentShrt As System.Windows.Forms.Button
    Friend WithEvents lblReceiptShrt As System.Windows.Forms.Button
    Friend WithEvents lblLedgerShrt As System.Windows.Forms.Button
    Friend WithEvents lblProfitLossSht As System.Windows.Forms.Button
    Friend WithEvents lblStockLedger As System.Windows.Forms.Button
    Friend WithEvents lblMilkRate As System.Windows.Forms.Button
    Friend WithEvents lblItemList As System.Windows.Forms.Button
    Friend WithEvents lblOustanding As System.Windows.Forms.Button
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents lblLoginUserName As System.Windows.Forms.Label
    Friend WithEvents lblTime As System.Windows.Forms.Label
    Friend WithEvents lblRefresh As System.Windows.Forms.Label
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
End Class
