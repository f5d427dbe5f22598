''' <summary>
''' Drives frmAccount against a fresh company database and checks the Account rows it leaves. Open
''' seeds account 5, Shyam, with party code 3 and ON7 0, then shows MDIParent1 with the form as its
''' MDI child, so every test starts from that one row. Each test fills the form's controls, clicks
''' cmdNew, closes the form and reads the table back through cnDao, and some also check the message
''' in Said. The edits first set LyEdit to 5 and call LvEditAccount.
''' </summary>
Public Class AccountTests
    Private Function Open() As frmAccount
        NewCompany()
        cnDao.Execute("Insert Into Account (AccountID, AccountName, PartyCode, OT1, ON1, ON7) Values (5, 'Shyam', '3', 'Ltr', 40, 0)")
        MilkDiaryManagement.My.MyProject.Forms.MDIParent1.Show()
        Dim f = MilkDiaryManagement.My.MyProject.Forms.frmAccount
        f.MdiParent = MilkDiaryManagement.My.MyProject.Forms.MDIParent1
        f.Show()
        Return f
    End Function

    <Fact>
    Public Sub AddFarmer()
        Dim f = Open()
        f.txtPartyCode.Text = "7" : f.txtAccountName.Text = "Ram" : f.txtMobile.Text = "98765"
        f.cboPerCM.Text = "Ltr" : f.txtCM.Text = "45" : f.optPerLtr.Checked = True : f.txtPhoto.Text = "/p/ram.jpg"
        Answer("OK")
        f.cmdNew.PerformClick()
        f.Close()
        Dim rs = cnDao.OpenRecordset("Select * From Account Where AccountID=6")
        Assert.Equal("Farmer Saved", Said.Single())
        Assert.Equal("Ram", rs!AccountName & "")
        ' The form stores the rate unit in OT2, the rate in ON2, the per-litre option as ON6 1 and
        ' the photo path in OM1, while OT1 comes out as Fat though the test never sets it.
        Assert.Equal("7|98765|Fat|Ltr|45|1|0|/p/ram.jpg", String.Join("|", rs!PartyCode, rs!mobile, rs!OT1, rs!OT2, rs!ON2, rs!ON6, rs!ON7, rs!OM1))
    End Sub

    <Fact>
    Public Sub EditThroughLvEditAccount()
        Dim f = Open()
        LyEdit = 5
        LvEditAccount()
        Assert.Equal("&Update", f.cmdNew.Text)
        f.txtAccountName.Text = "Shyam Lal"
        Answer("OK")
        f.cmdNew.PerformClick()
        f.Close()
        Dim rs = cnDao.OpenRecordset("Select * From Account")
        Assert.Equal("5|Shyam Lal|3|Ltr|40", String.Join("|", rs!AccountID, rs!AccountName, rs!PartyCode, rs!OT1, rs!ON1))
        rs.MoveNext()
        Assert.True(rs.EOF)
    End Sub

    <Fact>
    Public Sub Deactivate()
        Dim f = Open()
        LyEdit = 5
        LvEditAccount()
        f.chkDeActivate.Checked = True
        Answer("OK")
        f.cmdNew.PerformClick()
        f.Close()
        Assert.Equal(1, CInt(cnDao.OpenRecordset("Select ON7 From Account Where AccountID=5")!ON7))
    End Sub

    ''' <summary>
    ''' The cases are no party code, a name of one space, and party code 3, which the seeded Shyam
    ''' already holds.
    ''' </summary>
    <Theory>
    <InlineData("", "Ram", "Enter Party Code")>
    <InlineData("7", " ", "Enter Farmer Name")>
    <InlineData("3", "Ram", "Party Code already exists")>
    Public Sub Refused(ByVal Code As String, ByVal Name As String, ByVal Message As String)
        Dim f = Open()
        f.txtPartyCode.Text = Code : f.txtAccountName.Text = Name
        Answer("OK")
        f.cmdNew.PerformClick()
        f.Close()
        Assert.Equal(Message, Said.Single())
        Assert.True(cnDao.OpenRecordset("Select * From Account Where AccountID<>5").EOF)
    End Sub
End Class
