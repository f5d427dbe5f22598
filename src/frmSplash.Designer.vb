<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSplash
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSplash))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblWebLink = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cmdMoreInfo = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.lblClose = New System.Windows.Forms.Label()
        Me.lblWhatsNew = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cmdUpdateSoftware = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblCurrentVersion = New System.Windows.Forms.Label()
        Me.lblNewVersion = New System.Windows.Forms.Label()
        Me.cboLanguage = New System.Windows.Forms.ComboBox()
        Me.cmdContinue = New System.Windows.Forms.Button()
        Me.ImgSplash = New System.Windows.Forms.PictureBox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.ImgSplash, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblWebLink)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'lblWebLink
        '
        resources.ApplyResources(Me.lblWebLink, "lblWebLink")
        Me.lblWebLink.BackColor = System.Drawing.Color.Gold
        Me.lblWebLink.ForeColor = System.Drawing.Color.White
        Me.lblWebLink.Name = "lblWebLink"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cmdMoreInfo)
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'cmdMoreInfo
        '
        Me.cmdMoreInfo.BackColor = System.Drawing.Color.White
        Me.cmdMoreInfo.FlatAppearance.BorderColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.cmdMoreInfo, "cmdMoreInfo")
        Me.cmdMoreInfo.ForeColor = System.Drawing.Color.Black
        Me.cmdMoreInfo.Name = "cmdMoreInfo"
        Me.cmdMoreInfo.UseVisualStyleBackColor = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Indigo
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.lblTitle)
        Me.Panel3.Controls.Add(Me.lblClose)
        resources.ApplyResources(Me.Panel3, "Panel3")
        Me.Panel3.Name = "Panel3"
        '
        'lblTitle
        '
        Me.lblTitle.BackColor = System.Drawing.Color.SpringGreen
        resources.ApplyResources(Me.lblTitle, "lblTitle")
        Me.lblTitle.ForeColor = System.Drawing.Color.White
        Me.lblTitle.Name = "lblTitle"
        '
        'lblClose
        '
        resources.ApplyResources(Me.lblClose, "lblClose")
        Me.lblClose.BackColor = System.Drawing.Color.Indigo
        Me.lblClose.ForeColor = System.Drawing.Color.White
        Me.lblClose.Name = "lblClose"
        '
        'lblWhatsNew
        '
        resources.ApplyResources(Me.lblWhatsNew, "lblWhatsNew")
        Me.lblWhatsNew.BackColor = System.Drawing.Color.AliceBlue
        Me.lblWhatsNew.ForeColor = System.Drawing.Color.Black
        Me.lblWhatsNew.Name = "lblWhatsNew"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Indigo
        Me.Panel1.Controls.Add(Me.cmdUpdateSoftware)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.lblCurrentVersion)
        Me.Panel1.Controls.Add(Me.lblNewVersion)
        Me.Panel1.Controls.Add(Me.cboLanguage)
        Me.Panel1.Controls.Add(Me.cmdContinue)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        Me.Panel1.TabStop = True
        '
        'cmdUpdateSoftware
        '
        Me.cmdUpdateSoftware.BackColor = System.Drawing.Color.White
        Me.cmdUpdateSoftware.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdUpdateSoftware.FlatAppearance.BorderSize = 0
        resources.ApplyResources(Me.cmdUpdateSoftware, "cmdUpdateSoftware")
        Me.cmdUpdateSoftware.ForeColor = System.Drawing.Color.Black
        Me.cmdUpdateSoftware.Name = "cmdUpdateSoftware"
        Me.cmdUpdateSoftware.UseVisualStyleBackColor = True
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.BackColor = System.Drawing.Color.Indigo
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Name = "Label1"
        '
        'lblCurrentVersion
        '
        resources.ApplyResources(Me.lblCurrentVersion, "lblCurrentVersion")
        Me.lblCurrentVersion.BackColor = System.Drawing.Color.Gold
        Me.lblCurrentVersion.ForeColor = System.Drawing.Color.White
        Me.lblCurrentVersion.Name = "lblCurrentVersion"
        '
        'lblNewVersion
        '
        resources.ApplyResources(Me.lblNewVersion, "lblNewVersion")
        Me.lblNewVersion.BackColor = System.Drawing.Color.Gold
        Me.lblNewVersion.ForeColor = System.Drawing.Color.White
        Me.lblNewVersion.Name = "lblNewVersion"
        '
        'cboLanguage
        '
        Me.cboLanguage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboLanguage, "cboLanguage")
        Me.cboLanguage.ForeColor = System.Drawing.Color.Black
        Me.cboLanguage.FormattingEnabled = True
        Me.cboLanguage.Name = "cboLanguage"
        '
        'cmdContinue
        '
        Me.cmdContinue.BackColor = System.Drawing.Color.White
        Me.cmdContinue.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdContinue.FlatAppearance.BorderSize = 0
        resources.ApplyResources(Me.cmdContinue, "cmdContinue")
        Me.cmdContinue.ForeColor = System.Drawing.Color.Black
        Me.cmdContinue.Name = "cmdContinue"
        Me.cmdContinue.UseVisualStyleBackColor = True
        '
        'ImgSplash
        '
        resources.ApplyResources(Me.ImgSplash, "ImgSplash")
        Me.ImgSplash.BackColor = System.Drawing.Color.White
        Me.ImgSplash.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ImgSplash.Name = "ImgSplash"
        Me.ImgSplash.TabStop = False
        '
        'frmSplash
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.Controls.Add(Me.ImgSplash)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lblWhatsNew)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "frmSplash"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.ImgSplash, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblWebLink As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdMoreInfo As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lblClose As System.Windows.Forms.Label
    Friend WithEvents lblWhatsNew As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblCurrentVersion As System.Windows.Forms.Label
    Friend WithEvents lblNewVersion As System.Windows.Forms.Label
    Friend WithEvents ImgSplash As System.Windows.Forms.PictureBox
    Friend WithEvents cmdUpdateSoftware As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboLanguage As System.Windows.Forms.ComboBox
    Public WithEvents cmdContinue As System.Windows.Forms.Button
End Class
