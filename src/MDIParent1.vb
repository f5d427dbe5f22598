' Main MDI window. On load it starts a one-second clock timer and, when the financial year spans
' exactly 365 days, sets a Dr/Cr sign text on every Ledger row. It also deletes vouchers whose
' account names match 'CF_%', calls GetlblUnicode for non-English languages and sets the ribbon
' theme. Timer1 refreshes the user, date and time labels. Timer3 shows the database path and calls
' btnBackup_Click once backup prompting is on and the stored backup date has been reached.
Imports DAO

Public Class MDIParent1

    Private Sub MDIParent1_Load(sender As Object, e As EventArgs) Handles Me.Load

        Timer1.Enabled = True
        Timer1.Interval = 1000

        LedgerBalance()
        DeleteCashflow()
        If GetLanguageName <> "English" Then GetlblUnicode()
        Ribbon1.ThemeColor = RibbonTheme.Blue_2010
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        ' Rewritten on every tick so the shown time stays current, with the one-second interval
        ' set on load.
        Me.LblUserId.Text = "User ID : " & GetLoginUserName
        Me.LblLoginDate.Text = "Login Date : " & FormatDateTime(Now, DateFormat.LongDate)
        Me.LblLoginTime.Text = "Login Time : " & FormatDateTime(Now, DateFormat.ShortTime)
        Me.LblUserId.BackColor = Color.Black
        Me.LblLoginDate.BackColor = Color.Black
        Me.LblLoginTime.BackColor = Color.Black

    End Sub


    Private Sub LedgerBalance()
        ' Only a start-to-end difference of exactly 365 days goes on to the ledger pass; 364 or
        ' 366 returns early with the ledger untouched.
        If Int(DateDiff(DateInterval.Day, GetFinancialStartDate, GetFinancialEndDate)) <> 365 Then
            Exit Sub
        End If
        SelectBackupDays()
        LedgerBalanceSign()
    End Sub

    Private Sub LedgerBalanceSign()
        Dim rs As Recordset
        rs = cnDao.OpenRecordset("Select * From Ledger", , , )
        While rs.EOF = False
            rs.Edit()

            ' Zero passes the first test, so a zero Op1 is marked Dr; the ElseIf only ever catches
            ' negatives.
            If (rs.Fields("Op1").Value >= 0) Then
                rs.Fields("OT1").Value = "Dr"
            ElseIf (rs.Fields("Op1").Value <= 0) Then
                rs.Fields("OT1").Value = "Cr"
            End If

            ' Unlike Op1, a zero Op2 leaves OT3 as it was; only nonzero values get a Dr or Cr
            ' mark.
            If rs.Fields("Op2").Value <> 0 Then
                If (rs.Fields("Op2").Value >= 0) Then
                    rs.Fields("OT3").Value = "Dr"
                ElseIf (rs.Fields("Op2").Value <= 0) Then
                    rs.Fields("OT3").Value = "Cr"
                End If
            End If
            ' Each edited row is written before MoveNext, since moving off a DAO record in edit
            ' without Update drops the change.
            rs.Update(1, False)
            rs.MoveNext()
        End While
        rs.Close()
    End Sub

    Private Sub SelectBackupDays()

    End Sub

    Private Sub DeleteCashflow()
        ' Errors from the delete are ignored so startup carries on even if the statement fails.
        On Error Resume Next
        cnDao.Execute("Delete * From Voucher where AccountID In" _
                          & " (Select AccountID From Account Where AccountName Like 'CF_%')", )
    End Sub

    Private Sub PictureBox1_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles PictureBox1.MouseDoubleClick
        frmProfile.ShowDialog()
    End Sub

    Private Sub btnBackupNew_Click(sender As Object, e As EventArgs) Handles btnBackupNew.Click
        Try
            Process.Start(Application.StartupPath & "\ALNOREX_MilkDiaryMGMT.exe")
        Catch ex As Exception
            MsgBox("Error " & Err.Number & vbCr & Err.Description, vbInformation)
        End Try

    End Sub

    Private Sub Timer3_Tick(sender As Object, e As EventArgs) Handles Timer3.Tick
        tssDatabasePath.Text = "Database Path: " & GetDatabasePath()

        If GetBackupAsk = "Y" Then
            ' While prompting is on and the clock is at or past the stored date, the backup
            ' handler runs again on every tick until that date value changes.
            If Now >= CDate(getBackupDateWise) Then
                btnBackup_Click(sender, e)

            End If
        End If
    End Sub

    Private Sub btnBackup_Click(sender As Object, e As EventArgs)
L0:
        MsgBox("Error " & Err.Number & vbCr & Err.Description)
    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click

    End Sub

    Private Sub StatusStrip1_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles StatusStrip1.ItemClicked

    End Sub
End Class
