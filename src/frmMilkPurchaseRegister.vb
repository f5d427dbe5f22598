' Windows form holding summary labels, a message text box and a print-slips button, with Crystal
' Reports objects declared for printing. Its ida function proposes the next voucher number by
' reading the highest VoucherID in the Voucher table through cnDao and showing that value plus one
' in txtVoucherID.
Imports Newtonsoft.Json

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMilkPurchaseRegister
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Only a disposing call releases the component container, and the Finally block still
            ' disposes the base form if that release throws.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents txtMessage As System.Windows.Forms.TextBox
    Friend WithEvents lblClose1 As System.Windows.Forms.Label
    Friend WithEvents fraSummary As System.Windows.Forms.Panel
    Friend WithEvents lblMBalance As System.Windows.Forms.Label
    Friend WithEvents lblMVisit As System.Windows.Forms.Label
    Friend WithEvents lblMTotal As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblEBalance As System.Windows.Forms.Label
    Friend WithEvents lblEVisit As System.Windows.Forms.Label
    Friend WithEvents lblETotal As System.Windows.Forms.Label
    Friend WithEvents cmdPrintSlips As System.Windows.Forms.Button

    Private GetPostBill As String

    Dim Crystal As CRAXDDRT.Application
    Dim Report As CRAXDRT.Report

    Function ida()
        Dim rs As DAO.Recordset
        ' Max returns one row, whose value is null when the table is empty.
        rs = cnDao.OpenRecordset("select Max(VoucherID) From [Voucher]")
        If rs.EOF = False Then
            ' An empty table gives 0 + 1 = 1, and a highest ID of 41 gives 42.
            txtVoucherID.Text = IIf(rs.Fields(0).Value Is NULL, 0, rs.Fields(0).Value) + 1
        End If
        rs.Close()
    End Function

End Class
