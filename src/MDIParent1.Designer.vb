<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MDIParent1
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
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.LblUserID = New System.Windows.Forms.ToolStripLabel()
        Me.lbl = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.LblLoginTime = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.LblLoginDate = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.lblTallyPath = New System.Windows.Forms.ToolStripLabel()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.tssUser = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tsCurrentFinancialYear = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tssLoginDate = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tssLoginTime = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblname = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tss = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tssDatabasePath = New System.Windows.Forms.ToolStripStatusLabel()
        Me.timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblDeveloper = New System.Windows.Forms.Label()
        Me.btnBackupNew = New System.Windows.Forms.Button()
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.BackColor = System.Drawing.Color.DimGray
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LblUserID, Me.lbl, Me.ToolStripSeparator1, Me.LblLoginTime, Me.ToolStripSeparator2, Me.LblLoginDate, Me.ToolStripSeparator3, Me.lblTallyPath})
        Me.ToolStrip1.Location = New System.Drawing.Point(1, 2)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(965, 27)
        Me.ToolStrip1.TabIndex = 6
        '
        'LblUserID
        '
        Me.LblUserID.ForeColor = System.Drawing.Color.White
        Me.LblUserID.Name = "LblUserID"
        Me.LblUserID.Size = New System.Drawing.Size(65, 24)
        Me.LblUserID.Text = "LblUserID"
        '
        'lbl
        '
        Me.lbl.ForeColor = System.Drawing.Color.White
        Me.lbl.Name = "lbl"
        Me.lbl.Size = New System.Drawing.Size(16, 24)
        Me.lbl.Text = "- "
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 27)
        '
        'LblLoginTime
        '
        Me.LblLoginTime.ForeColor = System.Drawing.Color.White
        Me.LblLoginTime.Name = "LblLoginTime"
        Me.LblLoginTime.Size = New System.Drawing.Size(83, 24)
        Me.LblLoginTime.Text = "LblLoginTime"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 27)
        '
        'LblLoginDate
        '
        Me.LblLoginDate.ForeColor = System.Drawing.Color.White
        Me.LblLoginDate.Name = "LblLoginDate"
        Me.LblLoginDate.Size = New System.Drawing.Size(83, 24)
        Me.LblLoginDate.Text = "LblLoginDate"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 27)
        '
        'lblTallyPath
        '
        Me.lblTallyPath.ForeColor = System.Drawing.Color.White
        Me.lblTallyPath.Name = "lblTallyPath"
        Me.lblTallyPath.Size = New System.Drawing.Size(40, 24)
        Me.lblTallyPath.Text = "Path"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.DimGray
        Me.StatusStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssUser, Me.tsCurrentFinancialYear, Me.tssLoginDate, Me.tssLoginTime, Me.lblname, Me.tss, Me.tssDatabasePath})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 546)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(967, 32)
        Me.StatusStrip1.TabIndex = 9
        '
        'tssUser
        '
        Me.tssUser.ForeColor = System.Drawing.Color.White
        Me.tssUser.Name = "tssUser"
        Me.tssUser.Size = New System.Drawing.Size(102, 27)
        Me.tssUser.Text = "tssUser"
        '
        'tsCurrentFinancialYear
        '
        Me.tsCurrentFinancialYear.ForeColor = System.Drawing.Color.White
        Me.tsCurrentFinancialYear.Name = "tsCurrentFinancialYear"
        Me.tsCurrentFinancialYear.Size = New System.Drawing.Size(156, 27)
        Me.tsCurrentFinancialYear.Text = "Financial Year"
        '
        'tssLoginDate
        '
        Me.tssLoginDate.ForeColor = System.Drawing.Color.White
        Me.tssLoginDate.Name = "tssLoginDate"
        Me.tssLoginDate.Size = New System.Drawing.Size(99, 27)
        Me.tssLoginDate.Text = "tssLoginDate"
        '
        'tssLoginTime
        '
        Me.tssLoginTime.ForeColor = System.Drawing.Color.White
        Me.tssLoginTime.Name = "tssLoginTime"
        Me.tssLoginTime.Size = New System.Drawing.Size(99, 27)
        Me.tssLoginTime.Text = "tssLoginTime"
        '
        'lblname
        '
        Me.lblname.ForeColor = System.Drawing.Color.White
        Me.lblname.Name = "lblname"
        Me.lblname.Size = New System.Drawing.Size(83, 27)
        Me.lblname.Text = "ToolStripStatusLabel4"
        '
        'tss
        '
        Me.tss.ForeColor = System.Drawing.Color.White
        Me.tss.Name = "tss"
        Me.tss.Size = New System.Drawing.Size(83, 27)
        Me.tss.Text = "ToolStripStatusLabel4"
        '
        'tssDatabasePath
        '
        Me.tssDatabasePath.ForeColor = System.Drawing.Color.White
        Me.tssDatabasePath.Name = "tssDatabasePath"
        Me.tssDatabasePath.Size = New System.Drawing.Size(43, 27)
        Me.tssDatabasePath.Text = "Path"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = Global.MilkDiaryManagement.My.Resources.Resources.WelveRex_MilkGram
        Me.PictureBox1.Location = New System.Drawing.Point(12, 1)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(62, 58)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.lblDeveloper, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.btnBackupNew, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(822, 4)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(145, 53)
        Me.TableLayoutPanel1.TabIndex = 12
        '
        'lblDeveloper
        '
        Me.lblDeveloper.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDeveloper.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblDeveloper.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblDeveloper.Location = New System.Drawing.Point(3, 33)
        Me.lblDeveloper.Name = "lblDeveloper"
        Me.lblDeveloper.Size = New System.Drawing.Size(139, 20)
        Me.lblDeveloper.TabIndex = 15
        Me.lblDeveloper.Text = "Developed By - Lanvania"
        Me.lblDeveloper.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'btnBackupNew
        '
        Me.btnBackupNew.BackColor = System.Drawing.Color.Black
        Me.btnBackupNew.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnBackupNew.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnBackupNew.FlatAppearance.BorderSize = 0
        Me.btnBackupNew.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBackupNew.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBackupNew.ForeColor = System.Drawing.Color.White
        Me.btnBackupNew.Image = Global.MilkDiaryManagement.My.Resources.Resources.Backup
        Me.btnBackupNew.Location = New System.Drawing.Point(3, 3)
        Me.btnBackupNew.Name = "btnBackupNew"
        Me.btnBackupNew.Size = New System.Drawing.Size(139, 27)
        Me.btnBackupNew.TabIndex = 14
        Me.btnBackupNew.Text = " &Back-up"
        Me.btnBackupNew.UseVisualStyleBackColor = False
        '
        'MDIParent1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(967, 578)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.PictureBox1)
        Me.IsMdiContainer = True
        Me.Name = "MDIParent1"
        Me.Text = "MDIParent1"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()
        InitializeRibbon()
    End Sub
    Public WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Public WithEvents LblUserID As System.Windows.Forms.ToolStripLabel
    Public WithEvents lbl As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents LblLoginTime As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents LblLoginDate As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents lblTallyPath As System.Windows.Forms.ToolStripLabel
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Public WithEvents tssUser As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents tsCurrentFinancialYear As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents tssLoginDate As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents tssLoginTime As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents lblname As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents tss As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents tssDatabasePath As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents timer1 As System.Windows.Forms.Timer
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblDeveloper As System.Windows.Forms.Label
    Friend WithEvents btnBackupNew As System.Windows.Forms.Button
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
End Class
