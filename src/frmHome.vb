' Serves as the home dashboard inside MDIParent1: on load it pins itself to the top-left, shows
' today's date parts, and builds a status line from several DAO connections (last backup, latest
' voucher date, customer and PC IDs). It also shows today's buffalo and cow milk purchase totals,
' product details and an optional video panel. Ctrl+letter shortcuts and the shortcut labels open
' the same child forms. The module-level strings carry values from the loader functions into
' lblKeyNoDetails, so those loaders must run before the status text is built. Timer1 scrolls a
' notice label and Timer2 refreshes the clock text.
Imports System.IO
Imports DAO
Public Class frmHome

    ''' <summary>
    ''' Filled by GetBackupDetails from the OD1 field as text; it stays empty if the Path table has
    ''' no rows, leaving nothing after "Last Bkp:".
    ''' </summary>
    Dim GetLastBackupDate As String
    ''' <summary>
    ''' Whole days between today and the OD1 backup date, kept as a string.
    ''' </summary>
    Dim GetBackupDays As String
    ''' <summary>
    ''' Filled by GetMaxDateRecord with the "Entry Upto:" text; it stays empty when Voucher has no
    ''' rows.
    ''' </summary>
    Dim GetLastEntry As String
    Dim GetVideoLink As String
    ''' <summary>
    ''' Recomputes the milk totals each time the form is activated, so they reflect purchases
    ''' entered in other child forms.
    ''' </summary>
    Private Sub frmHome_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        GetPurchaseQty()
    End Sub

    ''' <summary>
    ''' Each Ctrl+letter pair opens one child form; J and P have no entry. Setting MdiParent before
    ''' Show places the form inside MDIParent1, and Activate brings an already open instance to the
    ''' front.
    ''' </summary>
    Private Sub frmHome_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.A And e.Control = True Then
            frmAddressBook.MdiParent = MDIParent1
            frmAddressBook.Show()
            frmAddressBook.Activate()
        End If
        If e.KeyCode = Keys.B And e.Control = True Then
            frmMilkPurchase.MdiParent = MDIParent1
            frmMilkPurchase.Show()
            frmMilkPurchase.Activate()
        End If
        If e.KeyCode = Keys.C And e.Control = True Then
            frmMilkPurchaseRegister.MdiParent = MDIParent1
            frmMilkPurchaseRegister.Show()
            frmMilkPurchaseRegister.Activate()
        End If
        If e.KeyCode = Keys.D And e.Control = True Then
            frmMilkSale.MdiParent = MDIParent1
            frmMilkSale.Show()
            frmMilkSale.Activate()
        End If
        If e.KeyCode = Keys.E And e.Control = True Then
            frmMilkSaleRegister.MdiParent = MDIParent1
            frmMilkSaleRegister.Show()
            frmMilkSaleRegister.Activate()
        End If

        If e.KeyCode = Keys.F And e.Control = True Then
            frmFarmerBill.MdiParent = MDIParent1
            frmFarmerBill.Show()
            frmFarmerBill.Activate()
        End If
        If e.KeyCode = Keys.G And e.Control = True Then
            frmFarmerPassBook.MdiParent = MDIParent1
            frmFarmerPassBook.Show()
            frmFarmerPassBook.Activate()
        End If
        If e.KeyCode = Keys.H And e.Control = True Then
            frmPayment.MdiParent = MDIParent1
            frmPayment.Show()
            frmPayment.Activate()
        End If
        If e.KeyCode = Keys.I And e.Control = True Then
            frmReceipt.MdiParent = MDIParent1
            frmReceipt.Show()
            frmReceipt.Activate()
        End If
        If e.KeyCode = Keys.K And e.Control = True Then
            frmLedger.MdiParent = MDIParent1
            frmLedger.Show()
            frmLedger.Activate()
        End If
        If e.KeyCode = Keys.L And e.Control = True Then
            frmProfitability.MdiParent = MDIParent1
            frmProfitability.Show()
            frmProfitability.Activate()
        End If
        If e.KeyCode = Keys.M And e.Control = True Then
            frmItemWiseStock.MdiParent = MDIParent1
            frmItemWiseStock.Show()
            frmItemWiseStock.Activate()
        End If
        If e.KeyCode = Keys.N And e.Control = True Then
            frmMilkRates.MdiParent = MDIParent1
            frmMilkRates.Show()
            frmMilkRates.Activate()
        End If
        If e.KeyCode = Keys.O And e.Control = True Then
            frmItemsBook.MdiParent = MDIParent1
            frmItemsBook.Show()
            frmItemsBook.Activate()
        End If
        If e.KeyCode = Keys.Q And e.Control = True Then
            frmOutstandingRecievable.MdiParent = MDIParent1
            frmOutstandingRecievable.Show()
            frmOutstandingRecievable.Activate()
        End If
    End Sub

    Private Sub frmHome_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Puts the form at the top-left of its container's client area.
        Me.Left = 0
        Me.Top = 0

        ' "dd" gives a two-digit day (day 5 shows "05"), "dddd" the full weekday name, and the
        ' month label joins the full month name and the year with a hyphen.
        lblDate.Text = Format(Now, "dd")
        lblDay.Text = Format(Now, "dddd")
        lblMonth.Text = Date.Today.ToString("MMMM") & "-" & Year(Now)


        ' Order matters here: the next two calls fill GetLastEntry and GetLastBackupDate, which
        ' the assignment below reads. That assignment replaces the label text, so
        ' GetShowCustomerID, which appends to it, must come after.
        GetMaxDateRecord()
        GetBackupDetails()
        lblKeyNoDetails.Text = Space(5) & "|" & Space(5) & "Last Bkp:" & GetLastBackupDate & Space(5) & "|" & Space(5) & GetLastEntry
        GetShowCustomerID()
        GetPurchaseQty()
        GetProductDetail()

    End Sub

    ''' <summary>
    ''' Uses only the first row of the Path table on cnDAOPrinting.
    ''' </summary>
    Function GetBackupDetails()
        Dim bkpDate As Date
        ' Formatting Now to "dd-MMM-yy" and converting back to Date drops the time of day, so the
        ' subtraction below counts whole calendar days.
        Dim dtNow As Date = Format(Now, "dd-MMM-yy")

        Dim rsIndirectType As DAO.Recordset
        rsIndirectType = cnDAOPrinting.OpenRecordset("Select * From Path")
        If Not rsIndirectType.EOF Then
            bkpDate = CDate(rsIndirectType.Fields("OD1").Value).Date
            ' For example, a backup three days before today gives difference.Days = 3.
            Dim difference As TimeSpan = dtNow - bkpDate
            GetBackupDays = difference.Days
            GetLastBackupDate = rsIndirectType.Fields("OD1").Value & ""
        End If
        rsIndirectType.Close()
    End Function

    ''' <summary>
    ''' Every Develop row is visited, so lblProductName and GetProductName end up holding the
    ''' Product value of the last row.
    ''' </summary>
    Function GetProductDetail()

        Dim rsType As DAO.Recordset
        ' Any error below jumps to Err1, which shows the error number and description in a message
        ' box.
        On Error GoTo Err1
        rsType = cnDAOPackage.OpenRecordset("Select * From Develop")
        While Not rsType.EOF
            lblProductName.Text = rsType.Fields("Product").Value & ""
            GetProductName = rsType.Fields("Product").Value & ""
            If IIf(rsType.Fields("ON2").Value Is NULL, 0, rsType.Fields("ON2").Value) = 0 Then
            Else
            End If
            rsType.MoveNext()
        End While
        rsType.Close()

        ' Only the first MainVideos row is shown; with no rows the video panel is hidden.
        rsType = cnDAOPackage.OpenRecordset("Select * From MainVideos")
        If Not rsType.EOF Then
            fraVideos.Visible = True
            lblVideoID.Text = IIf(rsType.Fields("VideoID").Value Is NULL, 0, rsType.Fields("VideoID").Value)
            lblVideoTitle.Text = rsType.Fields("title").Value & ""
            lblVideoDescriptions.Text = rsType.Fields("Description").Value & ""
            lblVideoLink.Text = rsType.Fields("VideoLink").Value & ""
            ' Hides the See Video label when the link is null or empty, so the click handler is
            ' not reachable without a link.
            If IIf(rsType.Fields("VideoLink").Value Is NULL, "", rsType.Fields("VideoLink").Value) = "" Then
                lblSeeVideo.Visible = False
            End If
        Else
            fraVideos.Visible = False
        End If

        rsType.Close()
        ' Keeps the normal path from falling into the Err1 handler.
        Exit Function
Err1:   MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, vbInformation, "")
    End Function

    ''' <summary>
    ''' Top 1 ordered by Date descending yields the latest voucher date, formatted day-month-year.
    ''' </summary>
    Public Function GetMaxDateRecord()
        Dim rsCode As DAO.Recordset
        rsCode = cnDao.OpenRecordset("Select Top 1 Date From [Voucher]  Order By Date Desc")
        If Not rsCode.EOF Then
            GetLastEntry = "Entry Upto: " & Format(rsCode.Fields("Date").Value, "dd-MM-yyyy")
        End If
        rsCode.Close()
    End Function

    ''' <summary>
    ''' Sums today's Buffalo and then Cow milk purchase quantities, using an Access date literal of
    ''' the form #yyyy-MM-dd#. With no matching rows Sum gives Null, which the IIf turns into 0, so
    ''' the label shows 0 and the bar height is left unchanged.
    ''' </summary>
    Public Function GetPurchaseQty()
        Dim rsCode As DAO.Recordset

        rsCode = cnDao.OpenRecordset("Select Sum(Qty) as a From Transaction1 Where TransactionType='Milk Purchase' And MilkType='Buffalo' And Date=#" & Format(Now, "yyyy-MM-dd") & "#")
        If Not rsCode.EOF Then
            lblBMQty.Text = "BM Ltr : " & IIf(rsCode.Fields("a").Value Is NULL, 0, rsCode.Fields("a").Value)
            If Val(IIf(rsCode.Fields("a").Value Is NULL, 0, rsCode.Fields("a").Value)) > 0 Then
                ' The height shrinks by half a unit per litre: 120 litres gives 200 - 60 = 140.
                Pic1.Height = 200 - (Val(IIf(rsCode.Fields("a").Value Is NULL, 0, rsCode.Fields("a").Value) / 2))
            End If
        Else
            Pic1.Visible = False
        End If
        rsCode.Close()

        rsCode = cnDao.OpenRecordset("Select Sum(Qty)as a From Transaction1 Where TransactionType='Milk Purchase' And MilkType='Cow' And Date=#" & Format(Now, "yyyy-MM-dd") & "#")
        If Not rsCode.EOF Then
            lblCMQty.Text = "CM Ltr : " & IIf(rsCode.Fields("a").Value Is NULL, 0, rsCode.Fields("a").Value)
            If Val(IIf(rsCode.Fields("a").Value Is NULL, 0, rsCode.Fields("a").Value)) > 0 Then
                ' Same formula for cow milk, applied to ProgressCMBlank: 50 litres gives 200 - 25
                ' = 175.
                ProgressCMBlank.Height = 200 - (Val(IIf(rsCode.Fields("a").Value Is NULL, 0, rsCode.Fields("a").Value) / 2))
            End If
        Else
            ProgressCMBlank.Visible = False
        End If
        rsCode.Close()
    End Function

    ''' <summary>
    ''' Refresh only recomputes the purchase totals; the status line and video panel are not
    ''' reloaded.
    ''' </summary>
    Private Sub lblRefresh_Click(sender As Object, e As EventArgs) Handles lblRefresh.Click
        GetPurchaseQty()
    End Sub

    Private Sub lblFarmerShrt_Click(sender As Object, e As EventArgs) Handles lblFarmerShrt.Click
        frmAddressBook.MdiParent = MDIParent1
        frmAddressBook.Show()
        frmAddressBook.Activate()
    End Sub

    Private Sub lblMilkPrchShrt_Click(sender As Object, e As EventArgs) Handles lblMilkPrchShrt.Click
        frmMilkPurchase.MdiParent = MDIParent1
        frmMilkPurchase.Show()
        frmMilkPurchase.Activate()
    End Sub

    Private Sub lblPrchRegShrt_Click(sender As Object, e As EventArgs) Handles lblPrchRegShrt.Click
        frmMilkPurchaseRegister.MdiParent = MDIParent1
        frmMilkPurchaseRegister.Show()
        frmMilkPurchaseRegister.Activate()
    End Sub

    Private Sub lblMilkSaleShrt_Click(sender As Object, e As EventArgs) Handles lblMilkSaleShrt.Click
        frmMilkSale.MdiParent = MDIParent1
        frmMilkSale.Show()
        frmMilkSale.Activate()
    End Sub

    Private Sub lblSaleRegShrt_Click(sender As Object, e As EventArgs) Handles lblSaleRegShrt.Click
        frmMilkSaleRegister.MdiParent = MDIParent1
        frmMilkSaleRegister.Show()
        frmMilkSaleRegister.Activate()
    End Sub

    Private Sub lblFarmerBillShrt_Click(sender As Object, e As EventArgs) Handles lblFarmerBillShrt.Click
        frmFarmerBill.MdiParent = MDIParent1
        frmFarmerBill.Show()
        frmFarmerBill.Activate()
    End Sub

    Private Sub lblPassBookShrt_Click(sender As Object, e As EventArgs) Handles lblPassBookShrt.Click
        frmFarmerPassBook.MdiParent = MDIParent1
        frmFarmerPassBook.Show()
        frmFarmerPassBook.Activate()
    End Sub

    Private Sub lblPaymentShrt_Click(sender As Object, e As EventArgs) Handles lblPaymentShrt.Click
        frmPayment.MdiParent = MDIParent1
        frmPayment.Show()
        frmPayment.Activate()
    End Sub

    Private Sub lblReceiptShrt_Click(sender As Object, e As EventArgs) Handles lblReceiptShrt.Click
        frmReceipt.MdiParent = MDIParent1
        frmReceipt.Show()
        frmReceipt.Activate()
    End Sub

    Private Sub lblLedgerShrt_Click(sender As Object, e As EventArgs) Handles lblLedgerShrt.Click
        frmLedger.MdiParent = MDIParent1
        frmLedger.Show()
        frmLedger.Activate()
    End Sub

    ''' <summary>
    ''' Opens the video link with the shell's default handler, then reports the view to a remote
    ''' endpoint using company details gathered below.
    ''' </summary>
    Private Sub lblSeeVideo_Click(sender As Object, e As EventArgs) Handles lblSeeVideo.Click
        Process.Start(lblVideoLink.Text)
        Dim rsCode As DAO.Recordset
        Dim Str As String

        Dim tmpCompName As String
        Dim tmpCompAdd As String
        Dim tmpCompEmail As String
        Dim tmpCoAddress2 As String
        Dim tmpCoCity As String
        Dim tmp_Keyno As String
        Dim COMPANY_ID As Integer

        ' OT7 and OT6 are passed through Decrypt only when non-empty; otherwise COMPANY_ID stays 0
        ' and tmp_Keyno stays Nothing.
        rsCode = cnDAODbInfo.OpenRecordset("Select OT6,OT7 From [Function]")
        If Not rsCode.EOF Then
            If rsCode.Fields("OT7").Value.ToString = "" Then
            Else
                COMPANY_ID = Decrypt(rsCode.Fields("OT7").Value)
            End If

            If rsCode.Fields("OT6").Value.ToString = "" Then
            Else
                tmp_Keyno = Decrypt(rsCode.Fields("OT6").Value)
            End If
        End If
        rsCode.Close()



        ' Takes name, address, email, second address line and city from the first Company row.
        rsCode = cnDao.OpenRecordset("Select * From Company")
        If Not rsCode.EOF Then
            tmpCompName = rsCode.Fields("CompanyName").Value & ""
            tmpCompAdd = rsCode.Fields("address").Value & ""
            tmpCompEmail = rsCode.Fields("email").Value & ""
            tmpCoAddress2 = rsCode.Fields("address2").Value & ""
            tmpCoCity = rsCode.Fields("city").Value & ""

        End If
        rsCode.Close()


        ' Text values are escaped with Uri.EscapeDataString. Numeric values pass through Val,
        ' which reads only leading digits, so an empty or non-numeric key number becomes 0.
        Str = "http://vendor.example/test/json.php?type=getwatchvideo&companyid=" & Val(COMPANY_ID) & "&keyno=" & Val(tmp_Keyno) & "&coname=" & Uri.EscapeDataString(tmpCompName & "") & "&mobile=" & Uri.EscapeDataString(tmpCoCity & "") & "&phone=" & Uri.EscapeDataString(tmpCoAddress2 & "") & "&cocity=" & Uri.EscapeDataString(tmpCompAdd & "") & "&coemail=" & Uri.EscapeDataString(tmpCompEmail & "") & "&software=milkman&videoid=" & Val(lblVideoID.Text) & ""
        Dim strData As String

        ' build a suitable string to POST to the PHP file.
        strData = ""
        Dim rtn As String
        ' The request goes to the URL built above with an empty body; postdata's reply is kept in
        ' rtn.
        rtn = postdata(Str, strData)

    End Sub

    ''' <summary>
    ''' Centres the video panel in the client area, for example a 1000-wide client and a 400-wide
    ''' panel give x = 300.
    ''' </summary>
    Private Sub frmHome_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        fraVideos.Location = New Point((ClientSize.Width / 2) - (fraVideos.Width / 2), (ClientSize.Height / 2) - (fraVideos.Height / 2))
    End Sub

    Private Sub lblClose3_Click(sender As Object, e As EventArgs) Handles lblClose3.Click
        ' Only hides the panel; it is shown again the next time GetProductDetail runs and finds a
        ' MainVideos row.
        fraVideos.Visible = False
    End Sub

    ''' <summary>
    ''' Appends the Customer ID from OT6 and the PC ID to the status line. The PC ID comes from OT7
    ''' when it is set, otherwise from the first Company row's ON1.
    ''' </summary>
    Function GetShowCustomerID()

        Dim rsCode As DAO.Recordset
        rsCode = cnDAODbInfo.OpenRecordset("Select * From Function")
        If Not rsCode.EOF Then
            If rsCode.Fields("OT6").Value.ToString = "" Then
            Else
                lblKeyNoDetails.Text = lblKeyNoDetails.Text & Space(5) & "|" & Space(5) & "Customer ID : " & Decrypt(rsCode.Fields("OT6").Value)
            End If
            If rsCode.Fields("OT7").Value.ToString = "" Then
                Dim rsAdd As DAO.Recordset
                rsAdd = cnDao.OpenRecordset("Select * From Company")
                If Not rsAdd.EOF Then
                    lblKeyNoDetails.Text = lblKeyNoDetails.Text & " - PC ID : " & rsAdd.Fields("ON1").Value & Space(5) & "|"
                End If
                rsAdd.Close()
            Else
                lblKeyNoDetails.Text = lblKeyNoDetails.Text & " - PC ID : " & Decrypt(rsCode.Fields("OT7").Value) & Space(5) & "|"
            End If
        End If
        rsCode.Close()


        ' A non-empty M1 message is shown on a crimson background and scrolled by Timer1;
        ' otherwise the label is hidden and the timer stopped.
        rsCode = cnDAODbInfo.OpenRecordset("Select M1 From Function")
        If Not rsCode.EOF Then
            If IIf(rsCode.Fields("M1").Value Is NULL, "", rsCode.Fields("M1").Value) <> "" Then
                lblLicNoMessage.Text = Space(5) & rsCode.Fields("M1").Value & "" & Space(5)
                lblLicNoMessage.BackColor = Color.Crimson
                Timer1.Enabled = True
            Else
                lblLicNoMessage.Visible = False
                Timer1.Enabled = False
            End If
        End If
        rsCode.Close()

    End Function

    ''' <summary>
    ''' Moves the notice 10 pixels left per tick. Once it is fully past the left edge it wraps to
    ''' the form's right edge, so a 300-wide label wraps when Left drops below -300.
    ''' </summary>
    Private Sub Timer1_tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        lblLicNoMessage.Left = lblLicNoMessage.Left - 10
        If lblLicNoMessage.Left < 0 - lblLicNoMessage.Width Then
            lblLicNoMessage.Left = Me.Width
        End If
    End Sub

    ''' <summary>
    ''' Shows a 12-hour clock with seconds and an AM/PM marker.
    ''' </summary>
    Private Sub Timer2_tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        lblTime.Text = "Time : " + System.DateTime.Now.ToString("hh:mm:ss tt")
    End Sub

    ''' <summary>
    ''' This label and the four below it open the same forms as Ctrl+L, M, N, O and Q.
    ''' </summary>
    Private Sub lblProfitLossSht_Click(sender As Object, e As EventArgs) Handles lblProfitLossSht.Click
        frmProfitability.MdiParent = MDIParent1
        frmProfitability.Show()
        frmProfitability.Activate()
    End Sub

    Private Sub lblStockLedger_Click(sender As Object, e As EventArgs) Handles lblStockLedger.Click
        frmItemWiseStock.MdiParent = MDIParent1
        frmItemWiseStock.Show()
        frmItemWiseStock.Activate()
    End Sub

    Private Sub lblMilkRate_Click(sender As Object, e As EventArgs) Handles lblMilkRate.Click
        frmMilkRates.MdiParent = MDIParent1
        frmMilkRates.Show()
        frmMilkRates.Activate()
    End Sub

    Private Sub lblItemList_Click(sender As Object, e As EventArgs) Handles lblItemList.Click
        frmItemsBook.MdiParent = MDIParent1
        frmItemsBook.Show()
        frmItemsBook.Activate()
    End Sub

    Private Sub lblOustanding_Click(sender As Object, e As EventArgs) Handles lblOustanding.Click
        frmOutstandingRecievable.MdiParent = MDIParent1
        frmOutstandingRecievable.Show()
        frmOutstandingRecievable.Activate()
    End Sub
End Class
