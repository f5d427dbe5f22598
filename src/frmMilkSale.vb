' Form class holding the designer-declared controls and a set of private settings fields. The
' constructor builds the controls through InitializeComponent, and Dispose releases the designer's
' component container before handing off to the base form. None of the string fields or report
' objects gets a value here, so each starts as Nothing and any reader must cope with that until it
' is assigned.
Imports MilkDiaryManagement.DBModule
Imports System.Drawing.Printing


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMilkSale
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent has to run here first, so every WithEvents control exists before any
    ''' other code touches it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base form's Dispose run even if disposing the container
        ' throws.
        Try
            ' When disposing is False the call comes from finalization, so managed components are
            ' left alone; the Nothing check covers forms whose designer created no container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Assigning a WithEvents field re-wires any Handles-clause handlers to the new control
    ''' instance.
    ''' </summary>
    Friend WithEvents LineShape2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents fraLv As System.Windows.Forms.Panel
    Friend WithEvents LvAccount As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblBalance As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents cmdLast As System.Windows.Forms.Button
    Friend WithEvents cmdNext As System.Windows.Forms.Button
    Friend WithEvents cmdPrev As System.Windows.Forms.Button
    Friend WithEvents cmdFirst As System.Windows.Forms.Button

    Private GetSNFAddBuffalo As String
    Private GetSNFAddCow As String

    Private GetCalculateSNFFromCLR As String

    '=================For Selection Milk Rate===================
    Private GetMilkRateFromOptions As String
    Private GetInputMethod As String
    Private GetMilkRateBuffaloFromOptions As String
    Private GetMilkRateCowFromOptions As String
    ' ================for Auto Printing
    Private GetPostBill As String
    Private GetAskPrintSlip As String
    Private GetDirectSlipPrint As String

    Private GetAccountBMRate As String
    Private GetAccountCMRate As String
    Private GetAccountBMRateType As String
    Private GetAccountCowRateType As String
    Private GetAccountBMCLR As String
    Private GetAccountCowCLR As String
    Private GetBuffaloSet As String
    Private GetCowSet As String

    Private GetBuffaloFixRate As String
    Private GetCowFixRate As String
    Private GetCowMilkFatRate As String
    Private GetCowMilkSNFRate As String

    Private GetAutoRoundOff As String
    Private GetEntryTimeRateChange As String

    ''' <summary>
    ''' Dim at class level makes both report objects private fields that start as Nothing.
    ''' </summary>
    Dim Crystal As CRAXDDRT.Application
    Dim Report As CRAXDRT.Report

    ' For SMS Messaging
    Private GetSMSTemp As String
    Private GetMessageTemplate As String
    Private GetWhatsappSMSTemp As String
    Private GetSendMessage As String

    Private GetPartyMobileNo As String
End Class
