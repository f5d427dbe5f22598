' Lists accounts that have milk purchases not yet billed in a chosen date range, and writes a bill
' for each checked account. Unbilled purchases are Transaction1 rows with TransactionType 'Milk
' Purchase' and OT16 = 'N'. Each bill adds one Voucher row, one Tran row and one Transaction row
' per purchase, then sets the source purchases to OT16 = 'Y' so they drop out of later lists. The
' same loop refills the Printing table with one row per purchase plus company details, then either
' prints FarmerBill.rpt through Crystal Reports or starts Print.exe. OK must fill the list before
' Generate Bills can act, because billing reads account IDs, codes and names back from the list
' rows.
Imports Microsoft.Office.Interop
Imports System.Data.OleDb
Public Class frmFarmerBill
    ''' <summary>
    ''' DBNull.Value is a single shared instance, so "Is NULL" on a field value tests for a database
    ''' Null by reference.
    ''' </summary>
    Dim NULL As System.DBNull = System.DBNull.Value
    Dim Crystal As CRAXDDRT.Application
    Dim Report As CRAXDRT.Report

    Private Sub frmFarmerBill_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    ''' <summary>
    ''' Columns are added before GetlblUnicode because it renames columns 1 to 4 by index.
    ''' datepickaa runs before maxdaterecord so the financial-year bounds are in place before the
    ''' picker values are set.
    ''' </summary>
    Private Sub frmFarmerBill_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        Me.Location = New Point(0, 0)

        With Lv1.Columns
            ' The blank first column holds the item text, which is the AccountID, next to the
            ' check box; billing reads it back with Val(Items(I).Text).
            .Add("", 25)
            .Add("Code", 200)
            .Add("Name", 400)
            .Add("Mobile", 120)
            .Add("Balance", 250, HorizontalAlignment.Right)
        End With

        For i = 0 To Lv1.Items.Count - 1
            If isEven(i) = True Then
                Lv1.Items(i).BackColor = Color.White
            Else
                Lv1.Items(i).BackColor = Color.AliceBlue
            End If
        Next

        ' Captions are translated only for a non-English language; otherwise the designer captions
        ' stay.
        If GetLanguageName <> "English" Then GetlblUnicode()

        datepickaa()
        maxdaterecord()

    End Sub
    ''' <summary>
    ''' Reads every LanguagePack row for the current language and matches each LabelText against a
    ''' fixed English caption, copying LanguageText onto that control. A caption with no matching
    ''' row keeps its English text. Appending "" turns a Null LanguageText into an empty string. Any
    ''' exception stops the loop with the translations made so far kept and returns "Catch";
    ''' otherwise it returns "End".
    ''' </summary>
    Private Function GetlblUnicode()
        Dim rs As DAO.Recordset

        Try
            rs = cnDaoLanguage.OpenRecordset("Select * From LanguagePack Where  LanguageName='" & GetLanguageName & "'")
            While Not rs.EOF
                If rs.Fields("LabelText").Value = "Farmer Bill" Then lblHeader.Text = rs.Fields("LanguageText").Value & ""

                If rs.Fields("LabelText").Value = "Print Directly to Printer" Then chkPrint.Text = rs.Fields("LanguageText").Value & ""

                If rs.Fields("LabelText").Value = "Generate Bills" Then cmdGenerateBills.Text = rs.Fields("LanguageText").Value & ""

                If rs.Fields("LabelText").Value = "Select All" Then chkSelectAll.Text = rs.Fields("LanguageText").Value & ""

                If rs.Fields("LabelText").Value = "OK" Then cmdOK.Text = rs.Fields("LanguageText").Value & ""

                If rs.Fields("LabelText").Value = "Close" Then cmdClose.Text = rs.Fields("LanguageText").Value & ""

                If rs.Fields("LabelText").Value = "Bill Date" Then lblBillDate.Text = rs.Fields("LanguageText").Value & ""

                If rs.Fields("LabelText").Value = "From" Then lblFromDate.Text = rs.Fields("LanguageText").Value & ""

                If rs.Fields("LabelText").Value = "To" Then lblToDate.Text = rs.Fields("LanguageText").Value & ""

                ' Indexes 1 to 4 follow the order the columns were added in Load; index 0 is the
                ' check-box column.
                If rs.Fields("LabelText").Value = "Code" Then Lv1.Columns.Item(1).Text = rs.Fields("LanguageText").Value & ""

                If rs.Fields("LabelText").Value = "Name" Then Lv1.Columns.Item(2).Text = rs.Fields("LanguageText").Value & ""

                If rs.Fields("LabelText").Value = "Mobile" Then Lv1.Columns.Item(3).Text = rs.Fields("LanguageText").Value & ""

                If rs.Fields("LabelText").Value = "Balance" Then Lv1.Columns.Item(4).Text = rs.Fields("LanguageText").Value & ""

                rs.MoveNext()
            End While
            rs.Close()
        Catch ex As Exception
            Return "Catch"
        End Try
        Return "End"
    End Function


    ''' <summary>
    ''' Rebuilds the list with one checked row per account that has at least one unbilled milk
    ''' purchase in the range, ordered by PartyCode. Balance is shown as a positive number with a
    ''' suffix: Bal 150.5 gives "150.50" plus GetBalancePrint("d"), and Bal -20 gives "20.00" plus
    ''' GetBalancePrint("c"). Zero takes the credit branch as "0.00". Any error shows a message box
    ''' and closes the recordset.
    ''' </summary>
    Function Lv1Load()
        On Error GoTo err_
        Dim I As System.Windows.Forms.ListViewItem, Bal As Double
        ' Dates are written as yyyy-MM-dd inside # delimiters, the Jet date-literal form, and
        ' Between includes both ends. The IN subquery yields each account once however many
        ' purchases it has.
        Dim rs As DAO.Recordset = cnDao.OpenRecordset("Select * from Account Where AccountID IN (Select AccountID From Transaction1 Where (Date Between #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "#And#" & Format(dtpToDate.Value, "yyyy-MM-dd") & "#) AND TransactionType = 'Milk Purchase' AND OT16 = 'N') Order by PartyCode")
        Lv1.Items.Clear()
        While Not rs.EOF
            ' Sub-items 1 to 3 (code, name, mobile) are read back by these indexes when bills are
            ' generated.
            I = Lv1.Items.Add(rs.Fields("AccountID").Value)
            I.SubItems.Add(rs.Fields("PartyCode").Value & "")
            I.SubItems.Add(rs.Fields("AccountName").Value & "")
            I.SubItems.Add(rs.Fields("mobile").Value & "")

            ' The balance is taken as of the To date, not the bill date.
            Bal = Val(GetTempAccountBal(rs.Fields("AccountID").Value, Format(dtpToDate.Value, "dd-MMM-yy")))
            If Val(Bal) > 0 Then
                I.SubItems.Add(Format(Val(Bal), "0.00") & GetBalancePrint("d"))
            Else
                I.SubItems.Add(Format(-Val(Bal), "0.00") & GetBalancePrint("c"))
            End If
            ' Every row starts checked, so Generate Bills bills the whole list unless rows are
            ' unchecked.
            I.Checked = True


            rs.MoveNext()
        End While
        rs.Close()

        Dim X As Integer
        ' Stripes the rebuilt rows: isEven gives index 0 White, 1 AliceBlue, 2 White and so on.
        For X = 0 To Lv1.Items.Count - 1
            If isEven(X) = True Then
                Lv1.Items(X).BackColor = Color.White
            Else
                Lv1.Items(X).BackColor = Color.AliceBlue
            End If
        Next

        Exit Function
err_:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, vbInformation, "")
        ' GoTo -1 clears the active error so the Resume Next below takes effect; an error from
        ' rs.Close inside the handler is then ignored.
        On Error GoTo -1
        On Error Resume Next
        rs.Close()
    End Function
    ''' <summary>
    ''' Sets the minimum and maximum of both range pickers from FinancialYear. If there are several
    ''' rows, the last one read wins. Any error, including a bound the picker rejects, is skipped by
    ''' Resume Next and that picker keeps its previous bound.
    ''' </summary>
    Function datepickaa()
        On Error Resume Next
        Dim rsF As DAO.Recordset = cnDao.OpenRecordset("Select * From [FinancialYear]")
        While Not rsF.EOF
            dtpFromDate.MinDate = rsF.Fields("StartDate").Value
            dtpFromDate.MaxDate = rsF.Fields("EndDate").Value
            dtpToDate.MinDate = rsF.Fields("StartDate").Value
            dtpToDate.MaxDate = rsF.Fields("EndDate").Value
            rsF.MoveNext()
        End While
        rsF.Close()
    End Function
    ''' <summary>
    ''' Starts both range pickers at the latest Voucher date, or at today when Voucher has no rows,
    ''' and always sets the bill date to today.
    ''' </summary>
    Function maxdaterecord()
        On Error Resume Next
        Dim NULL As System.DBNull = System.DBNull.Value
        Dim rs As DAO.Recordset = cnDao.OpenRecordset("Select Max(Date) From [Voucher]")
        With rs
            ' An aggregate without GROUP BY returns one row; its Max is Null when Voucher is empty,
            ' and then both range pickers start at today.
            If .Fields(0).Value Is NULL Then
                dtpFromDate.Value = Now.Date
                dtpToDate.Value = Now.Date
            Else
                ' This branch runs only when Max is not Null, so both pickers receive the latest
                ' voucher date.
                dtpFromDate.Value = IIf(.Fields(0).Value Is NULL, 0, .Fields(0).Value)
                dtpToDate.Value = IIf(.Fields(0).Value Is NULL, 0, .Fields(0).Value)
            End If
        End With
        rs.Close()

        dtpDate.Value = Now.Date
    End Function
    ''' <summary>
    ''' Tests the low bit: 6 And 1 = 0 gives True, 7 And 1 = 1 gives False.
    ''' </summary>
    Private Function isEven(ByVal numToCheck As Integer) As Boolean
        Return (numToCheck And 1) = 0
    End Function
    ''' <summary>
    ''' Stripes any ListView with two colours; even indexes get c1 and odd indexes get c2.
    ''' </summary>
    Private Sub SetAlternateColor(ByVal lv As ListView, ByVal c1 As Color, ByVal c2 As Color)
        Dim I As Integer
        For I = 0 To lv.Items.Count - 1
            If I Mod 2 = 0 Then
                lv.Items(I).BackColor = c1
            Else
                lv.Items(I).BackColor = c2
            End If
        Next
    End Sub
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Lv1Load()
    End Sub
    ''' <summary>
    ''' The button is disabled while bills are written and re-enabled on every exit path, including
    ''' the error handler. An empty list stops the run at once.
    ''' </summary>
    Private Sub cmdGenerateBills_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGenerateBills.Click
        On Error GoTo err_
        Dim I As Integer
        Dim rs As DAO.Recordset, rsAdd As DAO.Recordset, rsSum As DAO.Recordset, rsComp As DAO.Recordset, Rstran As DAO.Recordset, rsTrans As DAO.Recordset, rsPrinting As DAO.Recordset
        cmdGenerateBills.Enabled = False
        If Val(Lv1.Items.Count) = 0 Then
            MsgBox("No Entry To Show on List", vbInformation, "")
            cmdGenerateBills.Enabled = True
            Exit Sub
        End If

        Dim Bal As Double = 0

        ' Printing is cleared once per run, so after a run it holds only the rows for this run's
        ' bills.
        cnDAOPrinting.Execute("Delete * From Printing")

        ' The Company recordset is read once, and its current row supplies the company fields on
        ' every printed row.
        rsComp = cnDao.OpenRecordset("Select * From [Company]")
        rsPrinting = cnDAOPrinting.OpenRecordset("Select * From [Printing]")

        For I = 0 To Lv1.Items.Count - 1
            ' Unchecked rows are skipped entirely, so their purchases stay OT16 = 'N' and appear
            ' in the next list.
            If Lv1.Items(I).Checked = True Then

                ' Both numbers are recomputed for each bill, after the previous bill's Voucher row
                ' was updated, so each Max+1 sees it. For example, a Max VoucherID of 40 gives 41
                ' for the first bill and 42 for the next.
                ida()
                GetVchNo()
                rsAdd = cnDao.OpenRecordset("Select * From Voucher Order By VoucherID")
                rsAdd.AddNew()

                rsAdd.Fields("VoucherID").Value = Val(txtVoucherID.Text)
                rsAdd.Fields("TransactionType").Value = "Bill"
                rsAdd.Fields("VchNo").Value = Val(txtVchNo.Text)
                ' Dates are stored as formatted text and left to the database to convert.
                rsAdd.Fields("Date").Value = Format(dtpDate.Value, "dd-MMM-yy")
                rsAdd.Fields("AccountID").Value = Val(Lv1.Items(I).Text)

                rsAdd.Fields("PartyCode").Value = Lv1.Items(I).SubItems(1).Text
                rsAdd.Fields("AccountName").Value = Lv1.Items(I).SubItems(2).Text

                ' An aggregate without GROUP BY returns one row even when nothing matches, and
                ' each Null sum becomes 0. The mapping is Qty total to ItemsAmount, FatKg total to
                ' BillSundryAmount and Subtotal total to TotalAmount; purchases of 10 and 12.5
                ' give ItemsAmount 22.5.
                rsSum = cnDao.OpenRecordset("Select Sum(Subtotal) as a, Sum(Qty) as b, Sum(FatKg) as c from Transaction1 Where Date Between #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "#And#" & Format(dtpToDate.Value, "yyyy-MM-dd") & "# And AccountID=" & Val(Lv1.Items(I).Text) & " And TransactionType ='Milk Purchase' And OT16 = 'N'")
                If rsSum.EOF = False Then
                    rsAdd.Fields("ItemsAmount").Value = IIf(rsSum.Fields("b").Value Is NULL, 0, rsSum.Fields("b").Value)

                    rsAdd.Fields("BillSundryAmount").Value = IIf(rsSum.Fields("c").Value Is NULL, 0, rsSum.Fields("c").Value)

                    rsAdd.Fields("TotalAmount").Value = IIf(rsSum.Fields("a").Value Is NULL, 0, rsSum.Fields("a").Value)

                    ' The totals are kept in text boxes because the Tran row below reads its
                    ' amount from txtSubtotal.
                    txtQty.Text = IIf(rsSum.Fields("b").Value Is NULL, 0, rsSum.Fields("b").Value)
                    txtFATKg.Text = IIf(rsSum.Fields("c").Value Is NULL, 0, rsSum.Fields("c").Value)
                    txtSubtotal.Text = IIf(rsSum.Fields("a").Value Is NULL, 0, rsSum.Fields("a").Value)


                End If
                rsSum.Close()
                ' The bill period is stored twice, in OT1/OT2 and in OD1/OD2, as dd-MM-yyyy text.
                rsAdd.Fields("OT1").Value = Format(dtpFromDate.Value, "dd-MM-yyyy")
                rsAdd.Fields("OT2").Value = Format(dtpToDate.Value, "dd-MM-yyyy")
                rsAdd.Fields("OD1").Value = Format(dtpFromDate.Value, "dd-MM-yyyy")
                rsAdd.Fields("OD2").Value = Format(dtpToDate.Value, "dd-MM-yyyy")

                ' Posts the bill to the ledger as a credit. A subtotal of 1250 gives Amount 1250,
                ' Amount1 -1250 and DC "C", with ON6 holding the bill number.
                Rstran = cnDao.OpenRecordset("Select * From Tran Order By VoucherID")
                Rstran.AddNew()

                Rstran.Fields("VoucherID").Value = Val(txtVoucherID.Text)
                Rstran.Fields("TranType").Value = "Bill"
                Rstran.Fields("PartyCode").Value = Lv1.Items(I).SubItems(1).Text
                Rstran.Fields("Date").Value = Format(dtpDate.Value, "dd-MMM-yy")
                Rstran.Fields("AccountID").Value = Val(Lv1.Items(I).Text)
                Rstran.Fields("AccountName").Value = Lv1.Items(I).SubItems(2).Text
                Rstran.Fields("Amount").Value = Val(txtSubtotal.Text)
                Rstran.Fields("Amount1").Value = -Val(txtSubtotal.Text)
                Rstran.Fields("DC").Value = "C"
                Rstran.Fields("ON6").Value = Val(txtVchNo.Text)
                Rstran.Fields("OT20").Value = "Bill"
                Rstran.Fields("ShortNarration").Value = "Bill No. : " & Val(txtVchNo.Text) & ", From Date : " & Format(dtpFromDate.Value, "dd-MM-yyyy") & " To : " & Format(dtpToDate.Value, "dd-MM-yyyy")

                ' Both rows are saved here, before the purchases are copied and before the next
                ' bill's Max+1 lookups.
                Rstran.Update()
                Rstran.Close()
                rsAdd.Update()
                rsAdd.Close()

                ' Uses the same filter as the list and the sums. Copies and printed rows follow
                ' date, then voucher number, then shift descending.
                rsTrans = cnDao.OpenRecordset("Select * from Transaction1 Where Date Between #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "#And#" & Format(dtpToDate.Value, "yyyy-MM-dd") & "# And AccountID=" & Val(Lv1.Items(I).Text) & " And TransactionType ='Milk Purchase' AND OT16 = 'N' Order By Date,VchNo,Shift Desc")
                While Not rsTrans.EOF
                    ' Each purchase is copied into Transaction under the new bill's VoucherID and
                    ' VchNo. ON1/ON2 keep the source purchase's VoucherID and VchNo, and OT1/OD1
                    ' keep its date. Null numeric fields become 0.
                    rs = cnDao.OpenRecordset("Select * From Transaction Order By VoucherID")
                    rs.AddNew()
                    rs.Fields("Date").Value = Format(dtpDate.Value, "dd-MMM-yy")
                    rs.Fields("VchNo").Value = Val(txtVchNo.Text)
                    rs.Fields("TransactionType").Value = "Bill"
                    rs.Fields("VoucherID").Value = Val(txtVoucherID.Text)
                    rs.Fields("AccountID").Value = rsTrans.Fields("AccountID").Value
                    rs.Fields("AccountName").Value = rsTrans.Fields("AccountName").Value
                    rs.Fields("Qty").Value = IIf(rsTrans.Fields("Qty").Value Is NULL, 0, rsTrans.Fields("Qty").Value)
                    rs.Fields("Subtotal").Value = IIf(rsTrans.Fields("SubTotal").Value Is NULL, 0, rsTrans.Fields("SubTotal").Value)
                    rs.Fields("Shift").Value = rsTrans.Fields("Shift").Value
                    rs.Fields("MilkType").Value = rsTrans.Fields("MilkType").Value
                    rs.Fields("PartyCode").Value = rsTrans.Fields("PartyCode").Value
                    rs.Fields("OT1").Value = Format(rsTrans.Fields("Date").Value, "dd-MMM-yy")
                    rs.Fields("OD1").Value = Format(rsTrans.Fields("Date").Value, "dd-MMM-yy")
                    rs.Fields("ON1").Value = IIf(rsTrans.Fields("VoucherID").Value Is NULL, 0, rsTrans.Fields("VoucherID").Value)
                    rs.Fields("ON2").Value = IIf(rsTrans.Fields("VchNo").Value Is NULL, 0, rsTrans.Fields("VchNo").Value)
                    rs.Fields("FatPercentage").Value = IIf(rsTrans.Fields("FatPercentage").Value Is NULL, 0, rsTrans.Fields("FatPercentage").Value)
                    rs.Fields("CLRPercentage").Value = IIf(rsTrans.Fields("CLRPercentage").Value Is NULL, 0, rsTrans.Fields("CLRPercentage").Value)
                    rs.Fields("MilkRate").Value = IIf(rsTrans.Fields("MilkRate").Value Is NULL, 0, rsTrans.Fields("MilkRate").Value)
                    rs.Fields("SNFAddition").Value = IIf(rsTrans.Fields("SNFAddition").Value Is NULL, 0, rsTrans.Fields("SNFAddition").Value)
                    rs.Fields("FatRate").Value = IIf(rsTrans.Fields("FatRate").Value Is NULL, 0, rsTrans.Fields("FatRate").Value)
                    rs.Fields("SNFRate").Value = IIf(rsTrans.Fields("SNFRate").Value Is NULL, 0, rsTrans.Fields("SNFRate").Value)
                    rs.Fields("SNFKg").Value = IIf(rsTrans.Fields("SNFKg").Value Is NULL, 0, rsTrans.Fields("SNFKg").Value)
                    rs.Fields("SNFAmt").Value = IIf(rsTrans.Fields("SNFAmt").Value Is NULL, 0, rsTrans.Fields("SNFAmt").Value)
                    rs.Fields("FatKg").Value = IIf(rsTrans.Fields("FatKg").Value Is NULL, 0, rsTrans.Fields("FatKg").Value)
                    rs.Fields("FatAmt").Value = IIf(rsTrans.Fields("FatAmt").Value Is NULL, 0, rsTrans.Fields("FatAmt").Value)
                    rs.Fields("SNFPercentage").Value = IIf(rsTrans.Fields("SNFPercentage").Value Is NULL, 0, rsTrans.Fields("SNFPercentage").Value)
                    rs.Fields("Milk6Percentage").Value = IIf(rsTrans.Fields("Milk6Percentage").Value Is NULL, 0, rsTrans.Fields("Milk6Percentage").Value)

                    ' Marks as billed every Transaction1 row and the Voucher row that share the
                    ' purchase's VoucherID, not only this row. OT16 = 'Y' removes them from
                    ' Lv1Load and the sums; Voucher also gets ON16 = 1.
                    cnDao.Execute("Update Transaction1 Set OT16 = 'Y' Where VoucherID=" & rsTrans.Fields("VoucherID").Value & "")
                    cnDao.Execute("Update Voucher Set OT16 = 'Y',ON16=1 Where VoucherID=" & rsTrans.Fields("VoucherID").Value & "")

                    rs.Update()
                    rs.Close()

                    ' One Printing row per purchase. T fields hold text such as bill date, bill
                    ' number, party, mobile, purchase date, shift, voucher number, milk type and
                    ' period; N fields hold quantities, percentages, rates and amounts.
                    rsPrinting.AddNew()
                    rsPrinting.Fields("T1").Value = Format(dtpDate.Value, "dd-MM-yyyy")
                    rsPrinting.Fields("T2").Value = txtVchNo.Text
                    rsPrinting.Fields("T3").Value = rsTrans.Fields("PartyCode").Value
                    rsPrinting.Fields("T4").Value = rsTrans.Fields("AccountName").Value

                    ' The mobile number is looked up from Account for each purchase and left unset
                    ' if no account matches.
                    rs = cnDao.OpenRecordset("Select * From Account Where AccountID=" & Val(Lv1.Items(I).Text) & "")
                    If rs.EOF = False Then
                        rsPrinting.Fields("T5").Value = rs.Fields("mobile").Value & ""
                    End If
                    rs.Close()

                    rsPrinting.Fields("T6").Value = Format(rsTrans.Fields("Date").Value, "dd-MMM-yy")
                    rsPrinting.Fields("T7").Value = rsTrans.Fields("Shift").Value
                    rsPrinting.Fields("T8").Value = IIf(rsTrans.Fields("VchNo").Value Is NULL, 0, rsTrans.Fields("VchNo").Value)
                    rsPrinting.Fields("T9").Value = rsTrans.Fields("MilkType").Value
                    rsPrinting.Fields("T12").Value = Format(dtpFromDate.Value, "dd-MM-yyyy")
                    rsPrinting.Fields("T13").Value = Format(dtpToDate.Value, "dd-MM-yyyy")
                    rsPrinting.Fields("T31").Value = Format(dtpFromDate.Value, "dd-MM-yyyy") & " To " & Format(dtpToDate.Value, "dd-MM-yyyy")
                    rsPrinting.Fields("N1").Value = rsTrans.Fields("VoucherID").Value
                    rsPrinting.Fields("N2").Value = IIf(rsTrans.Fields("PartyCode").Value Is NULL, 0, rsTrans.Fields("PartyCode").Value)
                    rsPrinting.Fields("N3").Value = IIf(rsTrans.Fields("Qty").Value Is NULL, 0, rsTrans.Fields("Qty").Value)
                    rsPrinting.Fields("N4").Value = IIf(rsTrans.Fields("FatPercentage").Value Is NULL, 0, rsTrans.Fields("FatPercentage").Value)
                    rsPrinting.Fields("N5").Value = IIf(rsTrans.Fields("CLRPercentage").Value Is NULL, 0, rsTrans.Fields("CLRPercentage").Value)
                    rsPrinting.Fields("N14").Value = IIf(rsTrans.Fields("SNFKG").Value Is NULL, 0, rsTrans.Fields("SNFKG").Value)
                    rsPrinting.Fields("N8").Value = IIf(rsTrans.Fields("FatKg").Value Is NULL, 0, rsTrans.Fields("FatKg").Value)
                    rsPrinting.Fields("N7").Value = IIf(rsTrans.Fields("SNFPercentage").Value Is NULL, 0, rsTrans.Fields("SNFPercentage").Value)
                    rsPrinting.Fields("N6").Value = IIf(rsTrans.Fields("MilkRate").Value Is NULL, 0, rsTrans.Fields("MilkRate").Value)
                    rsPrinting.Fields("N9").Value = IIf(rsTrans.Fields("SubTotal").Value Is NULL, 0, rsTrans.Fields("SubTotal").Value)
                    rsPrinting.Fields("N10").Value = IIf(rsTrans.Fields("FatRate").Value Is NULL, 0, rsTrans.Fields("FatRate").Value)
                    rsPrinting.Fields("N11").Value = IIf(rsTrans.Fields("SNFRate").Value Is NULL, 0, rsTrans.Fields("SNFRate").Value)
                    rsPrinting.Fields("N12").Value = IIf(rsTrans.Fields("SNFAmt").Value Is NULL, 0, rsTrans.Fields("SNFAmt").Value)
                    rsPrinting.Fields("N13").Value = IIf(rsTrans.Fields("FatAmt").Value Is NULL, 0, rsTrans.Fields("FatAmt").Value)

                    ' The balance is computed after this bill's Tran row was saved. A value of
                    ' -300 gives "(Bal. = 300.00 Cr.)", and zero gives "(Bal. = 0.00 Cr.)".
                    Bal = Val(GetTempAccountBal(rsTrans.Fields("AccountID").Value, Format(dtpToDate.Value, "dd-MMM-yy")))
                    If Val(Bal) > 0 Then
                        rsPrinting.Fields("T20").Value = "(Bal. = " & Format(Val(Bal), "0.00") & " Dr.)"
                    Else
                        rsPrinting.Fields("T20").Value = "(Bal. = " & Format(-Val(Bal), "0.00") & " Cr.)"
                    End If

                    ' N20 gets this account's total Payment vouchers within the bill period, or 0
                    ' when the sum is Null.
                    rs = cnDao.OpenRecordset("Select Sum(TotalAmount)as a From Voucher Where Date Between #" & Format(dtpFromDate.Value, "yyyy-MM-dd") & "#And#" & Format(dtpToDate.Value, "yyyy-MM-dd") & "# And  AccountID=" & Val(Lv1.Items(I).Text) & " And TransactionType='Payment'")
                    If rsTrans.EOF = False Then
                        rsPrinting.Fields("N20").Value = IIf(rs.Fields("a").Value Is NULL, 0, rs.Fields("a").Value)
                    End If
                    rs.Close()

                    ' The company name, address and contact fields are repeated on every printed
                    ' row.
                    rsPrinting.Fields("c1").Value = rsComp.Fields("CompanyName").Value
                    rsPrinting.Fields("c2").Value = rsComp.Fields("address").Value
                    rsPrinting.Fields("c3").Value = rsComp.Fields("Address2").Value
                    rsPrinting.Fields("c4").Value = rsComp.Fields("city").Value
                    rsPrinting.Fields("c5").Value = rsComp.Fields("phone").Value
                    rsPrinting.Fields("c6").Value = rsComp.Fields("mobile").Value
                    rsPrinting.Update()
                    rsTrans.MoveNext()
                End While
                rsTrans.Close()
            End If
        Next

        rsComp.Close()
        rsPrinting.Close()

        ' The report name is stored in the printing database's Path table before either print
        ' route runs.
        cnDAOPrinting.Execute("Update Path Set OT7='\FarmerBill.rpt'")

        MsgBox("Bill Generate Sucessfully", vbInformation, "")
        ' The list is emptied after success, so OK must be pressed again; billed purchases no
        ' longer qualify.
        Lv1.Items.Clear()
        ' Direct printing binds FarmerBill.rpt from the startup folder to a fresh Printing
        ' recordset and discards the report's saved data. It then prints one copy without a
        ' dialog. Otherwise it waits 400 ms and starts Print.exe from the startup folder.
        If chkPrint.Checked = True Then
            Dim RPrinting As DAO.Recordset
            RPrinting = cnDAOPrinting.OpenRecordset("SELECT * FROM Printing")

            Crystal = New CRAXDRT.Application
            Report = Crystal.OpenReport(Application.StartupPath & "\FarmerBill.rpt")
            Report.Database.SetDataSource(RPrinting)
            Report.DiscardSavedData()
            Report.PrintOut(False, 1)
            RPrinting.Close()
            Report = Nothing
            Crystal = Nothing
        Else
            Threading.Thread.Sleep(400)
            System.Diagnostics.Process.Start(Application.StartupPath & "\Print.exe")
        End If

        cmdGenerateBills.Enabled = True
        Exit Sub
' Shows the error, re-enables the button and closes every recordset, ignoring errors for ones
' never opened or already closed. Rows saved before the error stay saved, since no transaction
' wraps the loop.
err_:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, vbInformation, "")
        cmdGenerateBills.Enabled = True
        On Error GoTo -1
        On Error Resume Next
        rsComp.Close()
        rsPrinting.Close()
        rsAdd.Close()
        Rstran.Close()
        rsTrans.Close()
        rs.Close()
    End Sub
    ''' <summary>
    ''' Puts the next VoucherID into txtVoucherID as Max+1, which is 1 when Voucher is empty. Errors
    ''' pass up to the caller's handler.
    ''' </summary>
    Function ida()
        Dim rs As DAO.Recordset

        rs = cnDao.OpenRecordset("select Max(VoucherID) From [Voucher]")
        If rs.EOF = False Then
            txtVoucherID.Text = IIf(rs.Fields(0).Value Is NULL, 0, rs.Fields(0).Value) + 1
        End If
        rs.Close()
    End Function
    ''' <summary>
    ''' Puts the next bill number into txtVchNo, counting only 'Bill' vouchers, so bill numbers run
    ''' apart from other voucher types.
    ''' </summary>
    Function GetVchNo()
        Dim rs As DAO.Recordset

        rs = cnDao.OpenRecordset("select Max(VchNo) From [Voucher] Where TransactionType In ('Bill')")
        If rs.EOF = False Then
            txtVchNo.Text = IIf(rs.Fields(0).Value Is NULL, 0, rs.Fields(0).Value) + 1
        End If
        rs.Close()
    End Function

    ''' <summary>
    ''' Enter moves focus from bill date to From, then To, then OK.
    ''' </summary>
    Private Sub dtpDate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpDate.KeyDown
        If e.KeyCode = Keys.Enter Then dtpFromDate.Focus()
    End Sub
    Private Sub dtpDate_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpDate.ValueChanged

    End Sub

    Private Sub dtpFromDate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpFromDate.KeyDown
        If e.KeyCode = Keys.Enter Then dtpToDate.Focus()
    End Sub

    Private Sub dtpToDate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpToDate.KeyDown
        If e.KeyCode = Keys.Enter Then cmdOK.Focus()
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub chkSelectAll_CheckedChanged(sender As Object, e As EventArgs) Handles chkSelectAll.CheckedChanged

    End Sub

    ''' <summary>
    ''' Handles Click rather than CheckedChanged and reads the already toggled state, setting every
    ''' row's check box to match it.
    ''' </summary>
    Private Sub chkSelectAll_Click(sender As Object, e As EventArgs) Handles chkSelectAll.Click
        Dim i As Integer
        If chkSelectAll.Checked = True Then
            For i = 0 To Lv1.Items.Count - 1
                Lv1.Items(i).Checked = True
            Next
        Else
            For i = 0 To Lv1.Items.Count - 1
                Lv1.Items(i).Checked = False
            Next
        End If
    End Sub

End Class
