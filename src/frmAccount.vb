''' <summary>
''' Adds and edits farmer accounts in the Account table. Load moves the form to the top-left corner
''' and calls Clean to reset it. Save checks the party code and name, takes a new ID from AccountIDA
''' unless the button is in update mode, refuses a party code held by another account, then adds or
''' rewrites the row for txtAccountID and calls Clean again. The photo button only shows the picked
''' image and keeps its path in txtPhoto, which Save writes to OM1.
''' </summary>
Public Class frmAccount

    Private Sub frmAccount_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub frmAccount_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Left = 0
        Me.Top = 0
        Clean()
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ' Max(AccountID)+1 into txtAccountID, as frmAddressBook.AccountIDA does.
    Private Function AccountIDA()
        Dim Rs As DAO.Recordset
        Rs = cnDao.OpenRecordset("select Max(AccountID)as a From [Account]", , )
        ' An empty table gives a Null maximum, which counts as 0, so the first ID is 1. A maximum
        ' of 41 gives 42.
        txtAccountID.Text = IIf(Rs.Fields(0).Value Is DBNull.Value, 0, Rs.Fields(0).Value) + 1
        Rs.Close()
    End Function

    ' "&Update" (set by LvEditAccount) rewrites the row of txtAccountID; otherwise a new row is added.
    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        ' Any runtime error below jumps to ErrHandler, which shows the error number and text.
        On Error GoTo ErrHandler
        If Trim(txtPartyCode.Text) = "" Then
            MsgBox("Enter Party Code", MsgBoxStyle.Information, "") : txtPartyCode.Focus() : Exit Sub
        End If
        If Trim(txtAccountName.Text) = "" Then
            MsgBox("Enter Farmer Name", MsgBoxStyle.Information, "") : txtAccountName.Focus() : Exit Sub
        End If
        ' In update mode the ID already in txtAccountID is kept, so the matching row is the one
        ' rewritten.
        If cmdNew.Text <> "&Update" Then AccountIDA()
        Dim Qd As DAO.QueryDef, Rs As DAO.Recordset
        ' Leaving out the row's own ID lets an edited account keep its party code, while a code
        ' used by any other account is refused.
        Qd = cnDao.CreateQueryDef("", "PARAMETERS pCode Text (255), pID Long; Select * From Account Where PartyCode=[pCode] And AccountID<>[pID]")
        Qd.Parameters("pCode").Value = txtPartyCode.Text
        Qd.Parameters("pID").Value = Val(txtAccountID.Text)
        Rs = Qd.OpenRecordset()
        If Rs.EOF = False Then
            Rs.Close()
            MsgBox("Party Code already exists", MsgBoxStyle.Information, "") : txtPartyCode.Focus() : Exit Sub
        End If
        Rs.Close()
        Qd = cnDao.CreateQueryDef("", "PARAMETERS pID Long; Select * From Account Where AccountID=[pID]")
        Qd.Parameters("pID").Value = Val(txtAccountID.Text)
        Rs = Qd.OpenRecordset()
        ' A missing ID adds a new row and an existing one is edited in place, so one save path
        ' covers both cases.
        If Rs.EOF Then Rs.AddNew() Else Rs.Edit()
        Rs.Fields("AccountID").Value = Val(txtAccountID.Text)
        Rs.Fields("AccountName").Value = txtAccountName.Text
        Rs.Fields("PrintName").Value = txtPrintName.Text
        Rs.Fields("address").Value = txtAddress.Text
        Rs.Fields("city").Value = txtCity.Text
        ' Val turns a blank or non-numeric entry into 0 and reads only leading digits, e.g.
        ' "12abc" is saved as 12.
        Rs.Fields("OpBal").Value = Val(txtOPBal.Text)
        Rs.Fields("AnnualDR").Value = Val(txtCommissionPercentage.Text)
        Rs.Fields("OT1").Value = cboPerBM.Text
        Rs.Fields("OT2").Value = cboPerCM.Text
        Rs.Fields("OT5").Value = cboGender.Text
        Rs.Fields("ON1").Value = Val(txtBM.Text)
        Rs.Fields("ON2").Value = Val(txtCM.Text)
        Rs.Fields("ON3").Value = Val(txtBMCLR.Text)
        Rs.Fields("ON4").Value = Val(txtCMCLR.Text)
        Rs.Fields("ON5").Value = Val(txtAge.Text)
        ' The per-litre option and the deactivate box are stored as 1 when chosen and 0 otherwise.
        Rs.Fields("ON6").Value = IIf(optPerLtr.Checked, 1, 0)
        Rs.Fields("ON7").Value = IIf(chkDeActivate.Checked, 1, 0)
        Rs.Fields("PartyCode").Value = txtPartyCode.Text
        Rs.Fields("mobile").Value = txtMobile.Text
        Rs.Fields("OT11").Value = txtCaste.Text
        Rs.Fields("OT12").Value = txtBankName.Text
        Rs.Fields("OT13").Value = txtAccountNo.Text
        Rs.Fields("OT14").Value = txtIFSCCode.Text
        Rs.Fields("OT15").Value = txtMICRCode.Text
        Rs.Fields("OT16").Value = txtIDCardNo.Text
        Rs.Fields("OM1").Value = txtPhoto.Text
        Rs.Update()
        Rs.Close()
        MsgBox("Farmer Saved", MsgBoxStyle.Information, "")
        ' Clean sets the button back to "&Save", so the next save after an update creates a new
        ' account.
        Clean()
        Exit Sub
ErrHandler:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, MsgBoxStyle.Information, "")
    End Sub

    Public Function Clean()
        ' Me.Controls holds only the form's direct children, so text boxes inside a panel or group
        ' box are not cleared here.
        For Each c As Control In Me.Controls
            If TypeOf c Is TextBox Then c.Text = ""
        Next
        cboPerBM.Text = "Fat"
        cboPerCM.Text = "Fat"
        cboGender.Text = ""
        optPercentage.Checked = True
        chkDeActivate.Checked = False
        ImgPhoto.Image = Nothing
        cmdNew.Text = "&Save"
        txtPartyCode.Focus()
    End Function

    Private Sub cmdPhoto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPhoto.Click
        ' Clearing FileName first means a cancelled dialog leaves it empty, and then nothing is
        ' loaded.
        OpenFileDialog1.FileName = String.Empty
        OpenFileDialog1.Filter = "Pictures |*.jpg;*.jpeg;*.png;*.bmp;*.gif"
        OpenFileDialog1.ShowDialog()
        If OpenFileDialog1.FileName <> "" Then
            Try
                ' If the file is not a readable image, the message is shown and txtPhoto keeps its
                ' earlier path.
                ImgPhoto.Image = Image.FromFile(OpenFileDialog1.FileName)
                txtPhoto.Text = OpenFileDialog1.FileName
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
    End Sub
End Class
