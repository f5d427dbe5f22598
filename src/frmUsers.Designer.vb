<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUsers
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
        Me.lblUserName = New System.Windows.Forms.Label()
        Me.txtUserName = New System.Windows.Forms.TextBox()
        Me.lblUserFullName = New System.Windows.Forms.Label()
        Me.txtUserFullName = New System.Windows.Forms.TextBox()
        Me.lblUserPosition = New System.Windows.Forms.Label()
        Me.cboUserPosition = New System.Windows.Forms.ComboBox()
        Me.lblPassword = New System.Windows.Forms.Label()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.cmdNew = New System.Windows.Forms.Button()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.Lv1 = New System.Windows.Forms.ListView()
        Me.SuspendLayout()
        '
        'lblUserName
        '
        Me.lblUserName.AutoSize = True
        Me.lblUserName.Location = New System.Drawing.Point(12, 15)
        Me.lblUserName.Text = "User Name"
        Me.lblUserName.Name = "lblUserName"
        Me.lblUserName.TabIndex = 0
        '
        'txtUserName
        '
        Me.txtUserName.Location = New System.Drawing.Point(110, 12)
        Me.txtUserName.Size = New System.Drawing.Size(200, 20)
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.TabIndex = 1
        '
        'lblUserFullName
        '
        Me.lblUserFullName.AutoSize = True
        Me.lblUserFullName.Location = New System.Drawing.Point(12, 41)
        Me.lblUserFullName.Text = "Full Name"
        Me.lblUserFullName.Name = "lblUserFullName"
        Me.lblUserFullName.TabIndex = 2
        '
        'txtUserFullName
        '
        Me.txtUserFullName.Location = New System.Drawing.Point(110, 38)
        Me.txtUserFullName.Size = New System.Drawing.Size(200, 20)
        Me.txtUserFullName.Name = "txtUserFullName"
        Me.txtUserFullName.TabIndex = 3
        '
        'lblUserPosition
        '
        Me.lblUserPosition.AutoSize = True
        Me.lblUserPosition.Location = New System.Drawing.Point(12, 67)
        Me.lblUserPosition.Text = "Position"
        Me.lblUserPosition.Name = "lblUserPosition"
        Me.lblUserPosition.TabIndex = 4
        '
        'cboUserPosition
        '
        Me.cboUserPosition.Items.AddRange(New Object() {"SUPER USER"})
        Me.cboUserPosition.Location = New System.Drawing.Point(110, 64)
        Me.cboUserPosition.Size = New System.Drawing.Size(200, 21)
        Me.cboUserPosition.Name = "cboUserPosition"
        Me.cboUserPosition.TabIndex = 5
        '
        'lblPassword
        '
        Me.lblPassword.AutoSize = True
        Me.lblPassword.Location = New System.Drawing.Point(12, 94)
        Me.lblPassword.Text = "Password"
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.TabIndex = 6
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(110, 91)
        Me.txtPassword.Size = New System.Drawing.Size(200, 20)
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.TabIndex = 7
        '
        'cmdNew
        '
        Me.cmdNew.Location = New System.Drawing.Point(330, 10)
        Me.cmdNew.Size = New System.Drawing.Size(75, 28)
        Me.cmdNew.Text = "&New"
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.TabIndex = 8
        '
        'cmdSave
        '
        Me.cmdSave.Location = New System.Drawing.Point(330, 44)
        Me.cmdSave.Size = New System.Drawing.Size(75, 28)
        Me.cmdSave.Text = "&Save"
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.TabIndex = 9
        '
        'cmdDelete
        '
        Me.cmdDelete.Location = New System.Drawing.Point(330, 78)
        Me.cmdDelete.Size = New System.Drawing.Size(75, 28)
        Me.cmdDelete.Text = "&Delete"
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.TabIndex = 10
        '
        'cmdClose
        '
        Me.cmdClose.Location = New System.Drawing.Point(420, 10)
        Me.cmdClose.Size = New System.Drawing.Size(75, 28)
        Me.cmdClose.Text = "&Close"
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.TabIndex = 11
        '
        'Lv1
        '
        Me.Lv1.FullRowSelect = True
        Me.Lv1.GridLines = True
        Me.Lv1.HideSelection = False
        Me.Lv1.Location = New System.Drawing.Point(12, 125)
        Me.Lv1.MultiSelect = False
        Me.Lv1.Size = New System.Drawing.Size(616, 283)
        Me.Lv1.UseCompatibleStateImageBehavior = False
        Me.Lv1.View = System.Windows.Forms.View.Details
        Me.Lv1.Name = "Lv1"
        Me.Lv1.TabIndex = 12
        '
        'frmUsers
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(640, 420)
        Me.Controls.Add(Me.Lv1)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.cmdNew)
        Me.Controls.Add(Me.txtPassword)
        Me.Controls.Add(Me.lblPassword)
        Me.Controls.Add(Me.cboUserPosition)
        Me.Controls.Add(Me.lblUserPosition)
        Me.Controls.Add(Me.txtUserFullName)
        Me.Controls.Add(Me.lblUserFullName)
        Me.Controls.Add(Me.txtUserName)
        Me.Controls.Add(Me.lblUserName)
        Me.KeyPreview = True
        Me.Name = "frmUsers"
        Me.Text = "Users"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblUserName As System.Windows.Forms.Label
    Friend WithEvents txtUserName As System.Windows.Forms.TextBox
    Friend WithEvents lblUserFullName As System.Windows.Forms.Label
    Friend WithEvents txtUserFullName As System.Windows.Forms.TextBox
    Friend WithEvents lblUserPosition As System.Windows.Forms.Label
    Friend WithEvents cboUserPosition As System.Windows.Forms.ComboBox
    Friend WithEvents lblPassword As System.Windows.Forms.Label
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents cmdNew As System.Windows.Forms.Button
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents Lv1 As System.Windows.Forms.ListView
End Class
