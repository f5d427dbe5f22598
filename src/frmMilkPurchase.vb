' Declares the milk purchase form's string fields, two Crystal Reports automation objects and a
' constructor that runs the designer setup.
Imports System.Data.OleDb
Imports System.Management
Imports CRAXDRT
Imports CRAXDDRT

Partial Public Class frmMilkPurchase
    ''' <summary>
    ''' One Dim declares three separate String fields; like every field here, they have no
    ''' initializer and so start as Nothing.
    ''' </summary>
    Dim GetSNFAddBuffalo, GetSNFAddCow, GetCalculateSNFFromCLR As String
    Dim GetMilkRateFromOptions As String
    Dim GetInputMethod As String
    Dim GetMilkRateBuffaloFromOptions As String
    Dim GetMilkRateCowFromOptions As String
    Dim GetPostBill As String
    Dim GetAskPrintSlip As String
    Dim GetDirectSlipPrint As String
    Dim GetAccountBMRate As String
    Dim GetAccountCMRate As String
    Dim GetAccountBMRateType As String
    Dim GetAccountCowRateType As String
    Dim GetAccountBMCLR As String
    Dim GetAccountCowCLR As String
    Dim GetBuffaloSet As String
    Dim GetCowSet As String
    Dim GetBuffaloFixRate As String
    Dim GetCowFixRate As String
    Dim GetCowMilkFatRate, GetCowMilkSNFRate As String
    Dim GetBMMilkFatRate As String
    Dim GetAutoBMCM As String
    Dim GetAutoRoundOff As String
    Dim GetEntryTimeRateChange As String
    'For Crystal Report
    Dim Crystal As CRAXDDRT.Application
    Dim Report As CRAXDRT.Report

    Dim GetPartyMobileNo As String

    Dim GetDefaultSNF As String

    Dim GetSMSTemp As String

    Dim GetWhatsappSMSTemp As String

    Dim GetMessageTemplate As String
    Dim GetSendMessage As String
    Dim GetSMSTemplateID As String

    ''' <summary>
    ''' InitializeComponent creates the designer's controls, so anything added to this constructor
    ''' that touches a control must come after that call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
