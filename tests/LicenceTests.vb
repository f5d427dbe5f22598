Public Class LicenceTests
    Private Function Licence() As String
        Dim Rs = cnDAODbInfo.OpenRecordset("Select OT6,OT7,OT8 From [Function]")
        Licence = Rs.Fields("OT6").Value & "|" & Rs.Fields("OT7").Value & "|" & Rs.Fields("OT8").Value
        Rs.Close()
    End Function

    Private Sub Refused(ByVal f As Form, ByVal Key As TextBox, ByVal OK As Button)
        Key.Text = "4711"
        Dim Before = Licence(), t = Diagnostics.Stopwatch.StartNew()
        Answer("OK")
        OK.PerformClick()
        Assert.InRange(t.Elapsed.TotalSeconds, 0, 10)
        Assert.Contains("not accepted by the licence server", Said.Single())
        Assert.Equal(Before, Licence())
        f.Close()
    End Sub

    <Fact>
    Public Sub AMCKeyShowsDateAndRefusesKey()
        cnDAODbInfo.Execute("Update [Function] Set OT6='" & Encrypt("55") & "',OT7='" & Encrypt("12") & "',OT8='" & EncryptDate(#3/14/2026#, 11) & "'")
        Try
            Dim f = MilkDiaryManagement.My.MyProject.Forms.frmAMCKey
            f.Show()
            Assert.Equal("14-03-2026", f.lblAMCDate.Text)
            Assert.Equal("12", f.txtCustomerID.Text)
            Refused(f, f.txtKey, f.cmdOK)
        Finally
            cnDAODbInfo.Execute("Update [Function] Set OT6='',OT7='',OT8=''")
        End Try
    End Sub

    <Fact>
    Public Sub ProductKeyRefused()
        Dim f = MilkDiaryManagement.My.MyProject.Forms.frmProductKey
        f.Show()
        f.txtCustomerID.Text = "12"
        Refused(f, f.txtKey, f.cmdOK)
    End Sub

    <Fact>
    Public Sub EmailBackupSendsAttachment()
        Dim Mail = StartSmtp()
        Dim file = Path.Combine(Path.GetTempPath(), "bk" & Guid.NewGuid().ToString("N") & ".rar")
        IO.File.WriteAllText(file, "backup")
        Dim f = MilkDiaryManagement.My.MyProject.Forms.frmEmailBackup
        f.Show()
        f.txtTo.Text = "owner@example.com"
        f.txtSubject.Text = "Backup Date : 14-12-2026"
        f.txtAttachment.Text = file
        Answer("OK")
        f.cmdSend.PerformClick()
        Assert.True(Mail.Wait(10000))
        Assert.Contains("RCPT TO:<owner@example.com>", Mail.Result)
        Assert.Contains(Path.GetFileName(file), Mail.Result)
        Assert.Contains("YmFja3Vw", Mail.Result)
        Assert.Contains("Backup sent", Said.Single())
    End Sub

    <Fact>
    Public Sub EmailBackupNeedsRecipient()
        Dim f = MilkDiaryManagement.My.MyProject.Forms.frmEmailBackup
        f.Show()
        f.txtTo.Text = ""
        Answer("OK")
        f.cmdSend.PerformClick()
        Assert.Contains("Enter the email address", Said.Single())
        f.Close()
    End Sub
End Class
