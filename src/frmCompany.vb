''' <summary>
''' Shows and edits the company profile held in the Company table, read and written through the
''' cnDao connection. On load the form moves to the top-left corner and GetCompanyInfo copies the
''' table's rows into the text boxes and combo boxes. If the table holds several rows, the last one
''' read is what stays on screen. Apply writes the controls back into the current row of a fresh
''' recordset, shows a confirmation, then blanks part of the form with CleanBox. The Enter key
''' handlers pass focus through the fields in entry order and end on the Apply button.
''' </summary>
Public Class frmCompany

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub frmCompany_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Positions the form at the top-left of its container before filling the fields, so the form
    ''' opens already populated.
    ''' </summary>
    Private Sub frmCompany_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Left set
        Me.Left = 0
        Me.Top = 0
        'call
        GetCompanyInfo()
    End Sub

    Function GetCompanyInfo()
        ' Under Resume Next, an error raised by any field line below skips only that assignment
        ' and the loop carries on. The check after OpenRecordset is the one place an error is
        ' reported to the user.
        On Error Resume Next
        ' tmp is never assigned, so both return paths give Nothing; the function is called for its
        ' effect on the controls.
        Dim tmp
        Dim rs As DAO.Recordset
        'open db rs
        rs = cnDao.OpenRecordset("Select * From Company")
        ' Checked right after the open, so a failed query shows the message and leaves every
        ' control unchanged.
        If Err.Number <> 0 Then
            MsgBox(Err.Description, vbExclamation)
            Err.Clear()
            Return tmp
        End If
        'fetch data
        Do Until rs.EOF
            ' Appending an empty string turns a null column into "" for display, so blank database
            ' fields show as empty boxes.
            txtCompanyName.Text = rs.Fields("CompanyName").Value & ""
            txtAddress.Text = rs.Fields("address").Value & ""
            txtAddress2.Text = rs.Fields("Address2").Value & ""
            txtCity.Text = rs.Fields("city").Value & ""
            txtPhone.Text = rs.Fields("phone").Value & ""
            txtMobile.Text = rs.Fields("mobile").Value & ""
            txtEmail.Text = rs.Fields("email").Value & ""
            txtWebsite.Text = rs.Fields("Website").Value & ""
            ' The StateCode column is shown in and saved from txtSubName, not cboState.
            txtSubName.Text = rs.Fields("StateCode").Value & ""
            txtPinCode.Text = rs.Fields("PinCode").Value & ""
            cboDistt.Text = rs.Fields("Distt").Value & ""
            txtArea.Text = rs.Fields("Area").Value & ""
            cboTaxSystem.Text = rs.Fields("TaxSystem").Value & ""
            txtGSTNo.Text = rs.Fields("GSTNo").Value & ""
            txtDealsIn.Text = rs.Fields("DealsIn").Value & ""
            ' The ISDCode text is set first and the stored index second, so when the index is
            ' valid the combo ends up displaying that item, and a stored -1 clears the selection.
            cboCountry.Text = rs.Fields("ISDCode").Value
            cboCountry.SelectedIndex = rs.Fields("CountryIndex").Value
            rs.MoveNext()
        Loop
        rs.Close()
        'clear vb errors
        Err.Clear()
        'return
        Return tmp
    End Function

    Private Sub cmdApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdApply.Click
        'determine if name is blank
        If txtCompanyName.Text = "" Then
            Exit Sub
        End If
        Dim rs As DAO.Recordset
        'open db rs
        rs = cnDao.OpenRecordset("Select * From Company")
        ' Finally closes the recordset whether or not Edit or Update throws. With no Catch the
        ' exception still propagates, so the confirmation and CleanBox run only after a successful
        ' Update.
        Try
        'save data
        rs.Edit()
        rs.Fields("CompanyName").Value = txtCompanyName.Text
        rs.Fields("address").Value = txtAddress.Text
        rs.Fields("Address2").Value = txtAddress2.Text
        rs.Fields("city").Value = txtCity.Text
        rs.Fields("phone").Value = txtPhone.Text
        rs.Fields("mobile").Value = txtMobile.Text
        rs.Fields("email").Value = txtEmail.Text
        rs.Fields("Website").Value = txtWebsite.Text
        rs.Fields("StateCode").Value = txtSubName.Text
        rs.Fields("PinCode").Value = txtPinCode.Text
        rs.Fields("Distt").Value = cboDistt.Text
        rs.Fields("Area").Value = txtArea.Text
        rs.Fields("TaxSystem").Value = cboTaxSystem.Text
        rs.Fields("GSTNo").Value = txtGSTNo.Text
        rs.Fields("DealsIn").Value = txtDealsIn.Text
        rs.Fields("ISDCode").Value = cboCountry.Text
        ' SelectedIndex is -1 when no country is chosen, so -1 is stored, and on the next load
        ' that value gives an empty selection.
        rs.Fields("CountryIndex").Value = Val(cboCountry.SelectedIndex)
        rs.Update()
        Finally
            rs.Close()
        End Try
        'message
        MsgBox("Company Updated", vbInformation)
        'clean box
        CleanBox()
    End Sub

    ''' <summary>
    ''' Blanks the name, address, contact, pin code, sub name and district fields after a save.
    ''' Area, tax system, GST number, deals-in and the country combo keep their values. Like
    ''' GetCompanyInfo it returns Nothing.
    ''' </summary>
    Function CleanBox()
        txtCompanyName.Text = ""
        txtAddress.Text = ""
        txtAddress2.Text = ""
        txtCity.Text = ""
        txtPhone.Text = ""
        txtMobile.Text = ""
        txtEmail.Text = ""
        txtWebsite.Text = ""
        txtPinCode.Text = ""
        txtSubName.Text = ""
        cboDistt.Text = ""
    End Function

    ''' <summary>
    ''' Enter moves focus along a fixed chain: name, address, address 2, city, pin code, country,
    ''' state, sub name, district, area, mobile, phone, email, website, tax system, GST number,
    ''' deals-in, then Apply. Reordering means changing the target in each handler.
    ''' </summary>
    Private Sub txtCompanyName_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCompanyName.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtAddress.Focus()
        End If
    End Sub

    Private Sub txtCompanyName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCompanyName.TextChanged

    End Sub

    Private Sub txtAddress_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAddress.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtAddress2.Focus()
        End If
    End Sub

    Private Sub txtAddress_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAddress.TextChanged

    End Sub

    Private Sub txtAddress2_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAddress2.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtCity.Focus()
        End If
    End Sub

    Private Sub txtCity_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCity.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtPinCode.Focus()
        End If
    End Sub

    Private Sub txtCity_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCity.TextChanged

    End Sub

    Private Sub txtPinCode_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPinCode.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboCountry.Focus()
        End If
    End Sub

    Private Sub txtPinCode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPinCode.TextChanged

    End Sub

    Private Sub cboCountry_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboCountry.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboState.Focus()
        End If
    End Sub

    Private Sub cboCountry_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCountry.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' cboState only takes part in the focus chain; nothing here loads or saves its value.
    ''' </summary>
    Private Sub cboState_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboState.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtSubName.Focus()
        End If
    End Sub

    Private Sub cboState_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboState.SelectedIndexChanged

    End Sub

    Private Sub txtSubName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSubName.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboDistt.Focus()
        End If
    End Sub

    Private Sub txtSubName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSubName.TextChanged

    End Sub

    Private Sub cboDistt_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboDistt.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtArea.Focus()
        End If
    End Sub

    Private Sub txtArea_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtArea.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtMobile.Focus()
        End If
    End Sub

    Private Sub txtMobile_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMobile.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtPhone.Focus()
        End If
    End Sub

    Private Sub txtPhone_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPhone.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtEmail.Focus()
        End If
    End Sub

    Private Sub txtPhone_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPhone.TextChanged

    End Sub

    Private Sub txtEmail_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtEmail.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtWebsite.Focus()
        End If
    End Sub

    Private Sub txtEmail_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEmail.TextChanged

    End Sub

    Private Sub txtWebsite_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtWebsite.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboTaxSystem.Focus()
        End If
    End Sub

    Private Sub txtWebsite_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtWebsite.TextChanged

    End Sub

    Private Sub cboTaxSystem_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboTaxSystem.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtGSTNo.Focus()
        End If
    End Sub

    Private Sub txtGSTNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtGSTNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtDealsIn.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The chain ends on the Apply button, so one more Enter presses it through the button's normal
    ''' key handling.
    ''' </summary>
    Private Sub txtDealsIn_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDealsIn.KeyDown
        If e.KeyCode = Keys.Enter Then
            cmdApply.Focus()
        End If
    End Sub
End Class
