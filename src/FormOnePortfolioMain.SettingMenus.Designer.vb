Partial Class FormOnePortFolioMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormOnePortFolioMain))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip12 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem12 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip13 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem13 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip14 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem14 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem14 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip15 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem15 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem15 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip16 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem16 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem16 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip17 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem17 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem17 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip18 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem18 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem18 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip19 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem19 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem19 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip20 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem20 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem20 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        '
        'BtnRPUserStatusReport
        '
        Me.BtnRPUserStatusReport.Name = "BtnRPUserStatusReport"
        '
        'BtnUserSessionManagement
        '
        Me.BtnUserSessionManagement.Caption = "User Session Management"
        Me.BtnUserSessionManagement.Id = 97
        Me.BtnUserSessionManagement.ImageOptions.Image = CType(resources.GetObject("BtnUserSessionManagement.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnUserSessionManagement.ImageOptions.LargeImage = CType(resources.GetObject("BtnUserSessionManagement.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnUserSessionManagement.Name = "BtnUserSessionManagement"
        '
        'MnuRPSetAdmAudit
        '
        Me.MnuRPSetAdmAudit.Caption = "Audit Trail"
        Me.MnuRPSetAdmAudit.Id = 75
        Me.MnuRPSetAdmAudit.ImageOptions.Image = CType(resources.GetObject("MnuRPSetAdmAudit.ImageOptions.Image"), System.Drawing.Image)
        Me.MnuRPSetAdmAudit.ImageOptions.LargeImage = CType(resources.GetObject("MnuRPSetAdmAudit.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.MnuRPSetAdmAudit.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPSetUserAuditLog), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPSetSDFAuditLog)})
        Me.MnuRPSetAdmAudit.Name = "MnuRPSetAdmAudit"
        '
        'BtnRPSetUserAuditLog
        '
        Me.BtnRPSetUserAuditLog.Caption = "User Authentication Log"
        Me.BtnRPSetUserAuditLog.Id = 76
        Me.BtnRPSetUserAuditLog.ImageOptions.Image = CType(resources.GetObject("BtnRPSetUserAuditLog.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRPSetUserAuditLog.ImageOptions.LargeImage = CType(resources.GetObject("BtnRPSetUserAuditLog.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRPSetUserAuditLog.Name = "BtnRPSetUserAuditLog"
        '
        'BtnRPSetSDFAuditLog
        '
        Me.BtnRPSetSDFAuditLog.Caption = "SDF Data Audit Log"
        Me.BtnRPSetSDFAuditLog.Id = 77
        Me.BtnRPSetSDFAuditLog.ImageOptions.Image = CType(resources.GetObject("BtnRPSetSDFAuditLog.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRPSetSDFAuditLog.ImageOptions.LargeImage = CType(resources.GetObject("BtnRPSetSDFAuditLog.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRPSetSDFAuditLog.Name = "BtnRPSetSDFAuditLog"
        '
        'MnuRPSetSys
        '
        Me.MnuRPSetSys.Caption = "Setting"
        Me.MnuRPSetSys.Id = 56
        Me.MnuRPSetSys.ImageOptions.LargeImage = My.Resources.Resources.GlobalSetting
        Me.MnuRPSetSys.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPSetSysGlobalSetting), New DevExpress.XtraBars.LinkPersistInfo(Me.MnuRPSetSysCycle), New DevExpress.XtraBars.LinkPersistInfo(Me.MnuRPSetSysBnd), New DevExpress.XtraBars.LinkPersistInfo(Me.MnuRPSetSysCsh), New DevExpress.XtraBars.LinkPersistInfo(Me.MnuRPSetSysCurrency), New DevExpress.XtraBars.LinkPersistInfo(Me.MnuRPSetSysEqt), New DevExpress.XtraBars.LinkPersistInfo(Me.MnuRPSetSysGL), New DevExpress.XtraBars.LinkPersistInfo(Me.MnuRPSetSysPrice), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Caption, Me.BtnRPCustodian, "Custodian"), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPFundFeeSetting), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPEditStockCode), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPIssuer), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPIssueSize), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPSetSysHoliday), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPDiminutionPct), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPImpureRatio), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPBankAcc)})
        Me.MnuRPSetSys.Name = "MnuRPSetSys"
        ToolTipTitleItem1.Text = "Setting"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Click for more System Settings"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.MnuRPSetSys.SuperTip = SuperToolTip1
        '
        'BtnRPSetSysGlobalSetting
        '
        Me.BtnRPSetSysGlobalSetting.Caption = "Global Setting"
        Me.BtnRPSetSysGlobalSetting.Id = 73
        Me.BtnRPSetSysGlobalSetting.ImageOptions.Image = My.Resources.Resources.IconGlobalSetting16
        Me.BtnRPSetSysGlobalSetting.ImageOptions.LargeImage = CType(resources.GetObject("BtnRPSetSysGlobalSetting.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRPSetSysGlobalSetting.Name = "BtnRPSetSysGlobalSetting"
        ToolTipTitleItem2.Text = "Global Setting"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Click To Show Global Setting Screen."
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.BtnRPSetSysGlobalSetting.SuperTip = SuperToolTip2
        '
        'MnuRPSetSysCycle
        '
        Me.MnuRPSetSysCycle.Caption = "Daily Cycle Setting"
        Me.MnuRPSetSysCycle.Id = 66
        Me.MnuRPSetSysCycle.ImageOptions.Image = My.Resources.Resources.IconCycleSequence16
        Me.MnuRPSetSysCycle.ImageOptions.LargeImage = CType(resources.GetObject("MnuRPSetSysCycle.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.MnuRPSetSysCycle.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPCycleSeq), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPSODEODSDFList)})
        Me.MnuRPSetSysCycle.Name = "MnuRPSetSysCycle"
        '
        'BtnRPCycleSeq
        '
        Me.BtnRPCycleSeq.Caption = "Cycle Sequence"
        Me.BtnRPCycleSeq.Id = 269
        Me.BtnRPCycleSeq.ImageOptions.Image = My.Resources.Resources.IconCycleSequence16
        Me.BtnRPCycleSeq.ImageOptions.LargeImage = CType(resources.GetObject("BtnRPCycleSeq.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRPCycleSeq.Name = "BtnRPCycleSeq"
        '
        'BtnRPSODEODSDFList
        '
        Me.BtnRPSODEODSDFList.Caption = "SODEOD Process SDF"
        Me.BtnRPSODEODSDFList.Id = 362
        Me.BtnRPSODEODSDFList.ImageOptions.Image = My.Resources.Resources.IconConfigure16
        Me.BtnRPSODEODSDFList.Name = "BtnRPSODEODSDFList"
        '
        'MnuRPSetSysBnd
        '
        Me.MnuRPSetSysBnd.Caption = "Bond Setting"
        Me.MnuRPSetSysBnd.Id = 366
        Me.MnuRPSetSysBnd.ImageOptions.Image = My.Resources.Resources.IconBondSetting16
        Me.MnuRPSetSysBnd.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPBenchmarkRate), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPBNDRatingAgency), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnBNDCashflowStatic), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnInflationIndex), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnYieldCurve)})
        Me.MnuRPSetSysBnd.Name = "MnuRPSetSysBnd"
        '
        'BtnRPBenchmarkRate
        '
        Me.BtnRPBenchmarkRate.Caption = "Benchmark Rate"
        Me.BtnRPBenchmarkRate.Id = 401
        Me.BtnRPBenchmarkRate.ImageOptions.Image = My.Resources.Resources.IconDerivativeBenchmark16
        Me.BtnRPBenchmarkRate.Name = "BtnRPBenchmarkRate"
        '
        'BtnRPBNDRatingAgency
        '
        Me.BtnRPBNDRatingAgency.Caption = "Bond Rating"
        Me.BtnRPBNDRatingAgency.Id = 363
        Me.BtnRPBNDRatingAgency.ImageOptions.Image = My.Resources.Resources.IconBondRating16
        Me.BtnRPBNDRatingAgency.Name = "BtnRPBNDRatingAgency"
        ToolTipTitleItem3.Text = "BND Rating"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Click To View BND Rating List"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.BtnRPBNDRatingAgency.SuperTip = SuperToolTip3
        '
        'BtnBNDCashflowStatic
        '
        Me.BtnBNDCashflowStatic.Caption = "Bond Cashflow Static"
        Me.BtnBNDCashflowStatic.Id = 367
        Me.BtnBNDCashflowStatic.ImageOptions.Image = CType(resources.GetObject("BtnBNDCashflowStatic.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnBNDCashflowStatic.ImageOptions.LargeImage = CType(resources.GetObject("BtnBNDCashflowStatic.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnBNDCashflowStatic.Name = "BtnBNDCashflowStatic"
        '
        'BtnInflationIndex
        '
        Me.BtnInflationIndex.Caption = "Bond Inflation Index"
        Me.BtnInflationIndex.Id = 365
        Me.BtnInflationIndex.ImageOptions.Image = My.Resources.Resources.IconBondInflation16
        Me.BtnInflationIndex.Name = "BtnInflationIndex"
        '
        'BtnYieldCurve
        '
        Me.BtnYieldCurve.Caption = "Yield Curve"
        Me.BtnYieldCurve.Id = 50
        Me.BtnYieldCurve.ImageOptions.Image = CType(resources.GetObject("BtnYieldCurve.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnYieldCurve.ImageOptions.LargeImage = CType(resources.GetObject("BtnYieldCurve.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnYieldCurve.Name = "BtnYieldCurve"
        '
        'MnuRPSetSysCsh
        '
        Me.MnuRPSetSysCsh.Caption = "Cash Setting"
        Me.MnuRPSetSysCsh.Id = 65
        Me.MnuRPSetSysCsh.ImageOptions.Image = My.Resources.Resources.IconCash16
        Me.MnuRPSetSysCsh.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPSetSysCPG), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPModifyBankAcc)})
        Me.MnuRPSetSysCsh.Name = "MnuRPSetSysCsh"
        '
        'BtnRPSetSysCPG
        '
        Me.BtnRPSetSysCPG.Caption = "Cash Counter Party Group"
        Me.BtnRPSetSysCPG.Id = 59
        Me.BtnRPSetSysCPG.ImageOptions.Image = My.Resources.Resources.IconCashCounterParty16
        Me.BtnRPSetSysCPG.Name = "BtnRPSetSysCPG"
        '
        'BtnRPModifyBankAcc
        '
        Me.BtnRPModifyBankAcc.Caption = "Modify Bank Account"
        Me.BtnRPModifyBankAcc.Id = 263
        Me.BtnRPModifyBankAcc.ImageOptions.Image = My.Resources.Resources.IconCashBankCharges16
        Me.BtnRPModifyBankAcc.Name = "BtnRPModifyBankAcc"
        '
        'MnuRPSetSysCurrency
        '
        Me.MnuRPSetSysCurrency.Caption = "Currency Setting"
        Me.MnuRPSetSysCurrency.Id = 68
        Me.MnuRPSetSysCurrency.ImageOptions.Image = My.Resources.Resources.IconCurrencyPair16
        Me.MnuRPSetSysCurrency.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPCurrencyPair), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPCurrencyRate)})
        Me.MnuRPSetSysCurrency.Name = "MnuRPSetSysCurrency"
        '
        'BtnRPCurrencyPair
        '
        Me.BtnRPCurrencyPair.Caption = "Currency Pair"
        Me.BtnRPCurrencyPair.Id = 322
        Me.BtnRPCurrencyPair.ImageOptions.Image = My.Resources.Resources.IconCurrencyPair16
        Me.BtnRPCurrencyPair.Name = "BtnRPCurrencyPair"
        '
        'BtnRPCurrencyRate
        '
        Me.BtnRPCurrencyRate.Caption = "Currency Rate"
        Me.BtnRPCurrencyRate.Id = 202
        Me.BtnRPCurrencyRate.ImageOptions.Image = My.Resources.Resources.IconCurrencyRate16
        Me.BtnRPCurrencyRate.Name = "BtnRPCurrencyRate"
        ToolTipTitleItem4.Text = "Currency Rate"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Click To Show Currency Rate Screen."
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.BtnRPCurrencyRate.SuperTip = SuperToolTip4
        '
        'MnuRPSetSysEqt
        '
        Me.MnuRPSetSysEqt.Caption = "Equity Setting"
        Me.MnuRPSetSysEqt.Id = 67
        Me.MnuRPSetSysEqt.ImageOptions.Image = My.Resources.Resources.IconEquity16
        Me.MnuRPSetSysEqt.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPCDSBroker), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPEQTBroker), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPEQTBrokerExchangeFee)})
        Me.MnuRPSetSysEqt.Name = "MnuRPSetSysEqt"
        '
        'BtnRPCDSBroker
        '
        Me.BtnRPCDSBroker.Caption = "CDS Broker"
        Me.BtnRPCDSBroker.Id = 200
        Me.BtnRPCDSBroker.ImageOptions.Image = CType(resources.GetObject("BtnRPCDSBroker.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRPCDSBroker.ImageOptions.LargeImage = CType(resources.GetObject("BtnRPCDSBroker.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRPCDSBroker.Name = "BtnRPCDSBroker"
        '
        'BtnRPEQTBroker
        '
        Me.BtnRPEQTBroker.Caption = "Equity Broker"
        Me.BtnRPEQTBroker.Id = 203
        Me.BtnRPEQTBroker.ImageOptions.Image = CType(resources.GetObject("BtnRPEQTBroker.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRPEQTBroker.ImageOptions.LargeImage = CType(resources.GetObject("BtnRPEQTBroker.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRPEQTBroker.Name = "BtnRPEQTBroker"
        ToolTipTitleItem5.Text = "EQT Broker"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Click To View EQT Broker List"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.BtnRPEQTBroker.SuperTip = SuperToolTip5
        '
        'BtnRPEQTBrokerExchangeFee
        '
        Me.BtnRPEQTBrokerExchangeFee.Caption = "Equity Broker Exchange Fee"
        Me.BtnRPEQTBrokerExchangeFee.Id = 63
        Me.BtnRPEQTBrokerExchangeFee.ImageOptions.Image = CType(resources.GetObject("BtnRPEQTBrokerExchangeFee.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRPEQTBrokerExchangeFee.ImageOptions.LargeImage = CType(resources.GetObject("BtnRPEQTBrokerExchangeFee.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRPEQTBrokerExchangeFee.Name = "BtnRPEQTBrokerExchangeFee"
        '
        'MnuRPSetSysGL
        '
        Me.MnuRPSetSysGL.Caption = "GL Setting"
        Me.MnuRPSetSysGL.Id = 81
        Me.MnuRPSetSysGL.ImageOptions.Image = My.Resources.Resources.IconGLChart16
        Me.MnuRPSetSysGL.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPGLChart), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPGLAssetFinGrp)})
        Me.MnuRPSetSysGL.Name = "MnuRPSetSysGL"
        '
        'BtnRPGLChart
        '
        Me.BtnRPGLChart.Caption = "General GL Chart"
        Me.BtnRPGLChart.Id = 218
        Me.BtnRPGLChart.ImageOptions.Image = My.Resources.Resources.IconGLChart16
        Me.BtnRPGLChart.Name = "BtnRPGLChart"
        '
        'BtnRPGLAssetFinGrp
        '
        Me.BtnRPGLAssetFinGrp.Caption = "GL Asset Fin. Group"
        Me.BtnRPGLAssetFinGrp.Id = 82
        Me.BtnRPGLAssetFinGrp.ImageOptions.Image = CType(resources.GetObject("BtnRPGLAssetFinGrp.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRPGLAssetFinGrp.ImageOptions.LargeImage = CType(resources.GetObject("BtnRPGLAssetFinGrp.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRPGLAssetFinGrp.Name = "BtnRPGLAssetFinGrp"
        '
        'MnuRPSetSysPrice
        '
        Me.MnuRPSetSysPrice.Caption = "Price Setting"
        Me.MnuRPSetSysPrice.Id = 64
        Me.MnuRPSetSysPrice.ImageOptions.Image = My.Resources.Resources.IconPriceCheck16
        Me.MnuRPSetSysPrice.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPPrice), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRPPriceUpload), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BtnRPPriceDownload, DevExpress.XtraBars.BarItemPaintStyle.Standard)})
        Me.MnuRPSetSysPrice.Name = "MnuRPSetSysPrice"
        '
        'BtnRPPrice
        '
        Me.BtnRPPrice.Caption = "Price"
        Me.BtnRPPrice.Id = 205
        Me.BtnRPPrice.ImageOptions.Image = My.Resources.Resources.IconPriceCheck16
        Me.BtnRPPrice.Name = "BtnRPPrice"
        ToolTipTitleItem6.Text = "Price"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Click To Show Price SDF Screen."
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.BtnRPPrice.SuperTip = SuperToolTip6
        '
        'BtnRPPriceUpload
        '
        Me.BtnRPPriceUpload.Caption = "Price Upload Source"
        Me.BtnRPPriceUpload.Id = 204
        Me.BtnRPPriceUpload.ImageOptions.Image = My.Resources.Resources.IconUpload16
        Me.BtnRPPriceUpload.Name = "BtnRPPriceUpload"
        ToolTipTitleItem7.Text = "Price Upload Source"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Click To Show Price Upload Source Screen."
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.BtnRPPriceUpload.SuperTip = SuperToolTip7
        '
        'BtnRPPriceDownload
        '
        Me.BtnRPPriceDownload.Caption = "Price Download"
        Me.BtnRPPriceDownload.Id = 313
        Me.BtnRPPriceDownload.ImageOptions.Image = CType(resources.GetObject("BtnRPPriceDownload.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRPPriceDownload.ImageOptions.LargeImage = CType(resources.GetObject("BtnRPPriceDownload.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRPPriceDownload.Name = "BtnRPPriceDownload"
        '
        'BtnRPCustodian
        '
        Me.BtnRPCustodian.Caption = "Custodian"
        Me.BtnRPCustodian.Id = 201
        Me.BtnRPCustodian.ImageOptions.Image = My.Resources.Resources.IconCustodian16
        Me.BtnRPCustodian.Name = "BtnRPCustodian"
        ToolTipTitleItem8.Text = "Custodian"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "Click To View Custodian List"
        SuperToolTip8.Items.Add(ToolTipTitleItem8)
        SuperToolTip8.Items.Add(ToolTipItem8)
        Me.BtnRPCustodian.SuperTip = SuperToolTip8
        '
        'BtnRPFundFeeSetting
        '
        Me.BtnRPFundFeeSetting.Caption = "Port. Fund Fee Setting"
        Me.BtnRPFundFeeSetting.CausesValidation = True
        Me.BtnRPFundFeeSetting.Id = 72
        Me.BtnRPFundFeeSetting.ImageOptions.Image = My.Resources.Resources.IconBankCharges16
        Me.BtnRPFundFeeSetting.Name = "BtnRPFundFeeSetting"
        '
        'BtnRPEditStockCode
        '
        Me.BtnRPEditStockCode.Caption = "Edit Stock Code"
        Me.BtnRPEditStockCode.Id = 240
        Me.BtnRPEditStockCode.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.BtnRPEditStockCode.ImageOptions.Image = CType(resources.GetObject("BtnRPEditStockCode.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRPEditStockCode.ImageOptions.LargeImage = CType(resources.GetObject("BtnRPEditStockCode.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRPEditStockCode.Name = "BtnRPEditStockCode"
        '
        'BtnRPIssuer
        '
        Me.BtnRPIssuer.Caption = "Issuer"
        Me.BtnRPIssuer.Id = 399
        Me.BtnRPIssuer.ImageOptions.Image = My.Resources.Resources.IconIssuer16
        Me.BtnRPIssuer.Name = "BtnRPIssuer"
        ToolTipTitleItem9.Text = "Issuer"
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = "Click To View Issuer"
        SuperToolTip9.Items.Add(ToolTipTitleItem9)
        SuperToolTip9.Items.Add(ToolTipItem9)
        Me.BtnRPIssuer.SuperTip = SuperToolTip9
        '
        'BtnRPIssueSize
        '
        Me.BtnRPIssueSize.Caption = "Issue Size"
        Me.BtnRPIssueSize.Id = 388
        Me.BtnRPIssueSize.ImageOptions.Image = CType(resources.GetObject("BtnRPIssueSize.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRPIssueSize.ImageOptions.LargeImage = CType(resources.GetObject("BtnRPIssueSize.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRPIssueSize.Name = "BtnRPIssueSize"
        '
        'BtnRPSetSysHoliday
        '
        Me.BtnRPSetSysHoliday.Caption = "Holiday"
        Me.BtnRPSetSysHoliday.Id = 62
        Me.BtnRPSetSysHoliday.ImageOptions.Image = CType(resources.GetObject("BtnRPSetSysHoliday.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRPSetSysHoliday.Name = "BtnRPSetSysHoliday"
        ToolTipTitleItem10.Text = "Holiday"
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = "Click To Show Holiday Screen."
        SuperToolTip10.Items.Add(ToolTipTitleItem10)
        SuperToolTip10.Items.Add(ToolTipItem10)
        Me.BtnRPSetSysHoliday.SuperTip = SuperToolTip10
        '
        'BtnRPDiminutionPct
        '
        Me.BtnRPDiminutionPct.Caption = "Diminution Percentage"
        Me.BtnRPDiminutionPct.Id = 53
        Me.BtnRPDiminutionPct.ImageOptions.Image = CType(resources.GetObject("BtnRPDiminutionPct.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRPDiminutionPct.ImageOptions.LargeImage = CType(resources.GetObject("BtnRPDiminutionPct.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRPDiminutionPct.Name = "BtnRPDiminutionPct"
        '
        'BtnRPImpureRatio
        '
        Me.BtnRPImpureRatio.Caption = "Impure Ratio"
        Me.BtnRPImpureRatio.Id = 70
        Me.BtnRPImpureRatio.ImageOptions.Image = CType(resources.GetObject("BtnRPImpureRatio.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRPImpureRatio.ImageOptions.LargeImage = CType(resources.GetObject("BtnRPImpureRatio.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRPImpureRatio.Name = "BtnRPImpureRatio"
        '
        'BtnRPBankAcc
        '
        Me.BtnRPBankAcc.Caption = "Bank Account"
        Me.BtnRPBankAcc.Id = 385
        Me.BtnRPBankAcc.ImageOptions.SvgImage = My.Resources.Resources.Bank
        Me.BtnRPBankAcc.Name = "BtnRPBankAcc"
        '
        'BtnRPSetSysGenWiz
        '
        Me.BtnRPSetSysGenWiz.Caption = "General SDF Wizard"
        Me.BtnRPSetSysGenWiz.Id = 57
        Me.BtnRPSetSysGenWiz.ImageOptions.Image = CType(resources.GetObject("BtnRPSetSysGenWiz.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRPSetSysGenWiz.ImageOptions.LargeImage = CType(resources.GetObject("BtnRPSetSysGenWiz.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRPSetSysGenWiz.Name = "BtnRPSetSysGenWiz"
        ToolTipTitleItem11.Text = "General SDF Wizard"
        ToolTipItem11.LeftIndent = 6
        ToolTipItem11.Text = "Click to show General SDF Wizard"
        SuperToolTip11.Items.Add(ToolTipTitleItem11)
        SuperToolTip11.Items.Add(ToolTipItem11)
        Me.BtnRPSetSysGenWiz.SuperTip = SuperToolTip11
        '
        'BtnRPSetSysCP
        '
        Me.BtnRPSetSysCP.Caption = "Counter Party Wizard"
        Me.BtnRPSetSysCP.Id = 58
        Me.BtnRPSetSysCP.ImageOptions.Image = CType(resources.GetObject("BtnRPSetSysCP.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRPSetSysCP.ImageOptions.LargeImage = CType(resources.GetObject("BtnRPSetSysCP.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRPSetSysCP.Name = "BtnRPSetSysCP"
        '
        'BtnRPSetSysFundLimits
        '
        Me.BtnRPSetSysFundLimits.Caption = "Fund Limits"
        Me.BtnRPSetSysFundLimits.Id = 61
        Me.BtnRPSetSysFundLimits.ImageOptions.Image = My.Resources.Resources.Fendaren_Default
        Me.BtnRPSetSysFundLimits.Name = "BtnRPSetSysFundLimits"
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "BarButtonItem3"
        Me.BarButtonItem3.Id = 63
        Me.BarButtonItem3.Name = "BarButtonItem3"
        '
        'MnuRPSetSysVeto
        '
        Me.MnuRPSetSysVeto.Caption = "Veto"
        Me.MnuRPSetSysVeto.Id = 64
        Me.MnuRPSetSysVeto.ImageOptions.Image = My.Resources.Resources.Fendaren_Default
        Me.MnuRPSetSysVeto.Name = "MnuRPSetSysVeto"
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Id = 66
        Me.BarStaticItem1.Name = "BarStaticItem1"
        '
        'BtnRPSetSysFundVeto
        '
        Me.BtnRPSetSysFundVeto.Caption = "Fund Veto"
        Me.BtnRPSetSysFundVeto.Id = 67
        Me.BtnRPSetSysFundVeto.ImageOptions.Image = My.Resources.Resources.Fendaren_Default
        Me.BtnRPSetSysFundVeto.Name = "BtnRPSetSysFundVeto"
        '
        'BtnRPSetSysStockVeto
        '
        Me.BtnRPSetSysStockVeto.Caption = "Stock Veto"
        Me.BtnRPSetSysStockVeto.Id = 68
        Me.BtnRPSetSysStockVeto.ImageOptions.Image = My.Resources.Resources.Fendaren_Default
        Me.BtnRPSetSysStockVeto.Name = "BtnRPSetSysStockVeto"
        '
        'BtnRPSetSysVeto
        '
        Me.BtnRPSetSysVeto.Caption = "Veto"
        Me.BtnRPSetSysVeto.Id = 70
        Me.BtnRPSetSysVeto.ImageOptions.Image = My.Resources.Resources.Fendaren_Default
        Me.BtnRPSetSysVeto.Name = "BtnRPSetSysVeto"
        '
        'BtnRPSetSysFund
        '
        Me.BtnRPSetSysFund.Caption = "Portfolio Fund Wizard"
        Me.BtnRPSetSysFund.Id = 71
        Me.BtnRPSetSysFund.ImageOptions.Image = CType(resources.GetObject("BtnRPSetSysFund.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRPSetSysFund.ImageOptions.LargeImage = CType(resources.GetObject("BtnRPSetSysFund.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRPSetSysFund.Name = "BtnRPSetSysFund"
        ToolTipTitleItem12.Text = "Portfolio Fund Wizard"
        ToolTipItem12.LeftIndent = 6
        ToolTipItem12.Text = "Click to show Portfolio Fund Wizard."
        SuperToolTip12.Items.Add(ToolTipTitleItem12)
        SuperToolTip12.Items.Add(ToolTipItem12)
        Me.BtnRPSetSysFund.SuperTip = SuperToolTip12
        '
        'BtnRPSetSysLimitType
        '
        Me.BtnRPSetSysLimitType.Caption = "Limit Type"
        Me.BtnRPSetSysLimitType.Id = 74
        Me.BtnRPSetSysLimitType.ImageOptions.Image = My.Resources.Resources.Fendaren_Default
        Me.BtnRPSetSysLimitType.Name = "BtnRPSetSysLimitType"
        '
        'BtnRsOrderMultiFund
        '
        Me.BtnRsOrderMultiFund.Caption = "BtnRsOrderMultiFund"
        Me.BtnRsOrderMultiFund.Id = 75
        Me.BtnRsOrderMultiFund.ImageOptions.LargeImage = My.Resources.Resources.EquityMultiFund
        Me.BtnRsOrderMultiFund.Name = "BtnRsOrderMultiFund"
        '
        'BtnRsOrderAmend
        '
        Me.BtnRsOrderAmend.Caption = "BtnRsOrderAmend"
        Me.BtnRsOrderAmend.Id = 88
        Me.BtnRsOrderAmend.ImageOptions.LargeImage = My.Resources.Resources.EquityOrderAmendment
        Me.BtnRsOrderAmend.Name = "BtnRsOrderAmend"
        '
        'BtnRupProcess
        '
        Me.BtnRupProcess.Caption = "Process Unit Pricing"
        Me.BtnRupProcess.Id = 89
        Me.BtnRupProcess.ImageOptions.LargeImage = My.Resources.Resources.ProcessUnitPricing
        Me.BtnRupProcess.Name = "BtnRupProcess"
        '
        'BtnRPSetSysSecWiz
        '
        Me.BtnRPSetSysSecWiz.Caption = "Stock Security Wizard"
        Me.BtnRPSetSysSecWiz.Id = 91
        Me.BtnRPSetSysSecWiz.ImageOptions.Image = CType(resources.GetObject("BtnRPSetSysSecWiz.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRPSetSysSecWiz.ImageOptions.LargeImage = CType(resources.GetObject("BtnRPSetSysSecWiz.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRPSetSysSecWiz.Name = "BtnRPSetSysSecWiz"
        '
        'BarButtonGroup1
        '
        Me.BarButtonGroup1.Caption = "BarButtonGroup1"
        Me.BarButtonGroup1.Id = 96
        Me.BarButtonGroup1.Name = "BarButtonGroup1"
        '
        'BtnRAApprove
        '
        Me.BtnRAApprove.Caption = "Breach Approval"
        Me.BtnRAApprove.Id = 103
        Me.BtnRAApprove.ImageOptions.LargeImage = My.Resources.Resources.BreachApproval
        Me.BtnRAApprove.Name = "BtnRAApprove"
        ToolTipTitleItem13.Text = "Breach Approval"
        ToolTipItem13.LeftIndent = 6
        ToolTipItem13.Text = "Click to View Breach Approval Screen"
        SuperToolTip13.Items.Add(ToolTipTitleItem13)
        SuperToolTip13.Items.Add(ToolTipItem13)
        Me.BtnRAApprove.SuperTip = SuperToolTip13
        '
        'BtnRsAllocation
        '
        Me.BtnRsAllocation.Caption = "BtnRsAllocation"
        Me.BtnRsAllocation.Id = 104
        Me.BtnRsAllocation.ImageOptions.LargeImage = My.Resources.Resources.EquityOrderAllocation
        Me.BtnRsAllocation.Name = "BtnRsAllocation"
        '
        'BtnRsCancelOrd
        '
        Me.BtnRsCancelOrd.Caption = "BtnRsCancelOrd"
        Me.BtnRsCancelOrd.Id = 105
        Me.BtnRsCancelOrd.ImageOptions.LargeImage = My.Resources.Resources.EquityOrderCancellation
        Me.BtnRsCancelOrd.Name = "BtnRsCancelOrd"
        '
        'BtnRsCombineOrder
        '
        Me.BtnRsCombineOrder.Caption = "BtnRsCombineOrder"
        Me.BtnRsCombineOrder.Id = 106
        Me.BtnRsCombineOrder.ImageOptions.LargeImage = My.Resources.Resources.EquityOrderCombination
        Me.BtnRsCombineOrder.Name = "BtnRsCombineOrder"
        '
        'BtnRsReAllo
        '
        Me.BtnRsReAllo.Caption = "BtnRsReAllo"
        Me.BtnRsReAllo.Id = 108
        Me.BtnRsReAllo.ImageOptions.LargeImage = My.Resources.Resources.EquityOrderReAllocation
        Me.BtnRsReAllo.Name = "BtnRsReAllo"
        '
        'BtnRPEnquiry
        '
        Me.BtnRPEnquiry.Caption = "Enquiry"
        Me.BtnRPEnquiry.Id = 110
        Me.BtnRPEnquiry.ImageOptions.LargeImage = My.Resources.Resources.Enquiry
        Me.BtnRPEnquiry.Name = "BtnRPEnquiry"
        '
        'BtnRPLimitScreen
        '
        Me.BtnRPLimitScreen.Caption = "Limit Wizard"
        Me.BtnRPLimitScreen.Id = 113
        Me.BtnRPLimitScreen.ImageOptions.Image = CType(resources.GetObject("BtnRPLimitScreen.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRPLimitScreen.ImageOptions.LargeImage = CType(resources.GetObject("BtnRPLimitScreen.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRPLimitScreen.Name = "BtnRPLimitScreen"
        ToolTipTitleItem14.Text = "Limit Wizard"
        ToolTipItem14.LeftIndent = 6
        ToolTipItem14.Text = "Click To Show Limit Wizard."
        SuperToolTip14.Items.Add(ToolTipTitleItem14)
        SuperToolTip14.Items.Add(ToolTipItem14)
        Me.BtnRPLimitScreen.SuperTip = SuperToolTip14
        '
        'BtnRPDailySODEOD
        '
        Me.BtnRPDailySODEOD.Caption = "Start Of Day End Of Day"
        Me.BtnRPDailySODEOD.Id = 116
        Me.BtnRPDailySODEOD.ImageOptions.LargeImage = My.Resources.Resources.Fendaren_Icon_Cycle_32
        Me.BtnRPDailySODEOD.Name = "BtnRPDailySODEOD"
        ToolTipTitleItem15.Text = "Daily Cycle"
        ToolTipItem15.LeftIndent = 6
        ToolTipItem15.Text = "Start Of Day | End Of Day"
        SuperToolTip15.Items.Add(ToolTipTitleItem15)
        SuperToolTip15.Items.Add(ToolTipItem15)
        Me.BtnRPDailySODEOD.SuperTip = SuperToolTip15
        '
        'BtnRPDailyTranProcess1
        '
        Me.BtnRPDailyTranProcess1.Caption = "Transaction Processing"
        Me.BtnRPDailyTranProcess1.Id = 121
        Me.BtnRPDailyTranProcess1.ImageOptions.Image = My.Resources.Resources.Fendaren_Default
        Me.BtnRPDailyTranProcess1.Name = "BtnRPDailyTranProcess1"
        '
        'BtnRPDeveloper
        '
        Me.BtnRPDeveloper.Caption = "Developer Test"
        Me.BtnRPDeveloper.Id = 128
        Me.BtnRPDeveloper.ImageOptions.LargeImage = My.Resources.Resources.Developer
        Me.BtnRPDeveloper.Name = "BtnRPDeveloper"
        '
        'BtnRPAccMJournal
        '
        Me.BtnRPAccMJournal.Caption = "Manual Journal"
        Me.BtnRPAccMJournal.Id = 131
        Me.BtnRPAccMJournal.ImageOptions.LargeImage = My.Resources.Resources.ManualJournal
        Me.BtnRPAccMJournal.Name = "BtnRPAccMJournal"
        ToolTipTitleItem16.Text = "Account"
        ToolTipItem16.LeftIndent = 6
        ToolTipItem16.Text = "Manual Journal"
        SuperToolTip16.Items.Add(ToolTipTitleItem16)
        SuperToolTip16.Items.Add(ToolTipItem16)
        Me.BtnRPAccMJournal.SuperTip = SuperToolTip16
        '
        'BtnRBTransaction
        '
        Me.BtnRBTransaction.Caption = "Bond Transaction"
        Me.BtnRBTransaction.Id = 133
        Me.BtnRBTransaction.ImageOptions.LargeImage = My.Resources.Resources.BondTransaction
        Me.BtnRBTransaction.Name = "BtnRBTransaction"
        '
        'BtnRRReportWiz
        '
        Me.BtnRRReportWiz.Caption = "Report Wizard"
        Me.BtnRRReportWiz.Id = 134
        Me.BtnRRReportWiz.ImageOptions.LargeImage = My.Resources.Resources.ReportWizard
        Me.BtnRRReportWiz.Name = "BtnRRReportWiz"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "BarButtonItem1"
        Me.BarButtonItem1.Id = 135
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "BarButtonItem2"
        Me.BarButtonItem2.Id = 136
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'BtnRBBndCancelTran
        '
        Me.BtnRBBndCancelTran.Caption = "Cancel Transaction"
        Me.BtnRBBndCancelTran.Id = 139
        Me.BtnRBBndCancelTran.ImageOptions.LargeImage = My.Resources.Resources.BondCancelTrans
        Me.BtnRBBndCancelTran.Name = "BtnRBBndCancelTran"
        '
        'BtnRPVetoWizard
        '
        Me.BtnRPVetoWizard.Caption = "Veto Wizard"
        Me.BtnRPVetoWizard.Id = 144
        Me.BtnRPVetoWizard.ImageOptions.Image = CType(resources.GetObject("BtnRPVetoWizard.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRPVetoWizard.ImageOptions.LargeImage = CType(resources.GetObject("BtnRPVetoWizard.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRPVetoWizard.Name = "BtnRPVetoWizard"
        '
        'BtnRPSetSysReportAttWiz
        '
        Me.BtnRPSetSysReportAttWiz.Caption = "Report Attribute Wizard"
        Me.BtnRPSetSysReportAttWiz.Id = 145
        Me.BtnRPSetSysReportAttWiz.ImageOptions.Image = CType(resources.GetObject("BtnRPSetSysReportAttWiz.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRPSetSysReportAttWiz.ImageOptions.LargeImage = CType(resources.GetObject("BtnRPSetSysReportAttWiz.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRPSetSysReportAttWiz.Name = "BtnRPSetSysReportAttWiz"
        '
        'BtnRPCashFlowManagement
        '
        Me.BtnRPCashFlowManagement.Caption = "Cash Flow Management"
        Me.BtnRPCashFlowManagement.Id = 146
        Me.BtnRPCashFlowManagement.ImageOptions.Image = My.Resources.Resources.Fendaren_Default
        Me.BtnRPCashFlowManagement.Name = "BtnRPCashFlowManagement"
        '
        'BtnRCCashFlowManagement
        '
        Me.BtnRCCashFlowManagement.Caption = "Cash Flow Management"
        Me.BtnRCCashFlowManagement.Id = 149
        Me.BtnRCCashFlowManagement.ImageOptions.LargeImage = My.Resources.Resources.CashFlowManagement
        Me.BtnRCCashFlowManagement.Name = "BtnRCCashFlowManagement"
        '
        'BtnRPSetSysCompanyWiz
        '
        Me.BtnRPSetSysCompanyWiz.Caption = "Company Wizard"
        Me.BtnRPSetSysCompanyWiz.Id = 150
        Me.BtnRPSetSysCompanyWiz.ImageOptions.Image = CType(resources.GetObject("BtnRPSetSysCompanyWiz.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRPSetSysCompanyWiz.ImageOptions.LargeImage = CType(resources.GetObject("BtnRPSetSysCompanyWiz.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRPSetSysCompanyWiz.Name = "BtnRPSetSysCompanyWiz"
        ToolTipTitleItem17.Text = "Company List for Company Wizard"
        ToolTipItem17.LeftIndent = 6
        ToolTipItem17.Text = "Click to Show Company List for Company Wizard."
        SuperToolTip17.Items.Add(ToolTipTitleItem17)
        SuperToolTip17.Items.Add(ToolTipItem17)
        Me.BtnRPSetSysCompanyWiz.SuperTip = SuperToolTip17
        '
        'BtnRCNonOminbusPlacement
        '
        Me.BtnRCNonOminbusPlacement.Caption = "Non-Omnibus Placement"
        Me.BtnRCNonOminbusPlacement.Id = 166
        Me.BtnRCNonOminbusPlacement.ImageOptions.LargeImage = My.Resources.Resources.CashNonOmniBus
        Me.BtnRCNonOminbusPlacement.Name = "BtnRCNonOminbusPlacement"
        '
        'BtnRCCashProjection
        '
        Me.BtnRCCashProjection.Caption = "Cash Projection Summary"
        Me.BtnRCCashProjection.Id = 167
        Me.BtnRCCashProjection.ImageOptions.LargeImage = My.Resources.Resources.CashProjection
        Me.BtnRCCashProjection.Name = "BtnRCCashProjection"
        '
        'BtnRARpt
        '
        Me.BtnRARpt.Caption = "Radar Audit Report"
        Me.BtnRARpt.Id = 168
        Me.BtnRARpt.ImageOptions.Image = CType(resources.GetObject("BtnRARpt.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRARpt.ImageOptions.LargeImage = CType(resources.GetObject("BtnRARpt.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRARpt.Name = "BtnRARpt"
        '
        'BtnRBBndImpairment
        '
        Me.BtnRBBndImpairment.Caption = "Bond Impairment"
        Me.BtnRBBndImpairment.Id = 169
        Me.BtnRBBndImpairment.ImageOptions.LargeImage = My.Resources.Resources.BondImpairment
        Me.BtnRBBndImpairment.Name = "BtnRBBndImpairment"
        '
        'BtnRCNonOmnibusPlacementEdit
        '
        Me.BtnRCNonOmnibusPlacementEdit.Caption = "Non-Omnibus Placement Editing"
        Me.BtnRCNonOmnibusPlacementEdit.Id = 170
        Me.BtnRCNonOmnibusPlacementEdit.ImageOptions.LargeImage = My.Resources.Resources.BondEntryScreen
        Me.BtnRCNonOmnibusPlacementEdit.Name = "BtnRCNonOmnibusPlacementEdit"
        '
        'BtnRPSetSysGroup
        '
        Me.BtnRPSetSysGroup.Caption = "Portfolio Fund Group Wizard"
        Me.BtnRPSetSysGroup.Id = 172
        Me.BtnRPSetSysGroup.ImageOptions.Image = CType(resources.GetObject("BtnRPSetSysGroup.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRPSetSysGroup.ImageOptions.LargeImage = CType(resources.GetObject("BtnRPSetSysGroup.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnRPSetSysGroup.Name = "BtnRPSetSysGroup"
        ToolTipTitleItem18.Text = "Portfolio Fund Group Wizard"
        ToolTipItem18.LeftIndent = 6
        ToolTipItem18.Text = "Click to show Portfolio Fund Group Wizard."
        SuperToolTip18.Items.Add(ToolTipTitleItem18)
        SuperToolTip18.Items.Add(ToolTipItem18)
        Me.BtnRPSetSysGroup.SuperTip = SuperToolTip18
        '
        'BtnRCCashProjectionListing
        '
        Me.BtnRCCashProjectionListing.Caption = "Cash Projection Listing"
        Me.BtnRCCashProjectionListing.Id = 173
        Me.BtnRCCashProjectionListing.ImageOptions.LargeImage = My.Resources.Resources.CashProjectionListing
        Me.BtnRCCashProjectionListing.Name = "BtnRCCashProjectionListing"
        '
        'BtnRPAccountMov
        '
        Me.BtnRPAccountMov.Caption = "Account Movement"
        Me.BtnRPAccountMov.Id = 174
        Me.BtnRPAccountMov.ImageOptions.LargeImage = My.Resources.Resources.AccountMovement
        Me.BtnRPAccountMov.Name = "BtnRPAccountMov"
        '
        'BtnRPDailyTranProcess
        '
        Me.BtnRPDailyTranProcess.Caption = "Transaction Process"
        Me.BtnRPDailyTranProcess.Id = 175
        Me.BtnRPDailyTranProcess.ImageOptions.Image = My.Resources.Resources.IconTransactionProcess16
        Me.BtnRPDailyTranProcess.Name = "BtnRPDailyTranProcess"
        '
        'BtnRCOmnibusPlacement
        '
        Me.BtnRCOmnibusPlacement.Caption = "Omnibus Placement"
        Me.BtnRCOmnibusPlacement.Id = 177
        Me.BtnRCOmnibusPlacement.ImageOptions.LargeImage = My.Resources.Resources.CashOmniBus
        Me.BtnRCOmnibusPlacement.Name = "BtnRCOmnibusPlacement"
        '
        'BarButtonItem5
        '
        Me.BarButtonItem5.Caption = "BtnThemeTheAsphaltWorld"
        Me.BarButtonItem5.Id = 191
        Me.BarButtonItem5.Name = "BarButtonItem5"
        '
        'BtnRRCrystalReport
        '
        Me.BtnRRCrystalReport.Caption = "Crystal Reports"
        Me.BtnRRCrystalReport.Id = 198
        Me.BtnRRCrystalReport.ImageOptions.LargeImage = My.Resources.Resources.CrystalReport
        Me.BtnRRCrystalReport.Name = "BtnRRCrystalReport"
        ToolTipTitleItem19.Text = "Crystal Report"
        ToolTipItem19.LeftIndent = 6
        ToolTipItem19.Text = "Click To View the List Of Crystal Report"
        SuperToolTip19.Items.Add(ToolTipTitleItem19)
        SuperToolTip19.Items.Add(ToolTipItem19)
        Me.BtnRRCrystalReport.SuperTip = SuperToolTip19
        '
        'BtnRRExcelReport
        '
        Me.BtnRRExcelReport.Caption = "Excel Report"
        Me.BtnRRExcelReport.Id = 199
        Me.BtnRRExcelReport.ImageOptions.LargeImage = My.Resources.Resources.Excel
        Me.BtnRRExcelReport.Name = "BtnRRExcelReport"
        ToolTipTitleItem20.Text = "Excel Report"
        ToolTipItem20.LeftIndent = 6
        ToolTipItem20.Text = "Click to View The List Of Excel Report"
        SuperToolTip20.Items.Add(ToolTipTitleItem20)
        SuperToolTip20.Items.Add(ToolTipItem20)
        Me.BtnRRExcelReport.SuperTip = SuperToolTip20
        '
        'BtnRPPriceChange
        '
        Me.BtnRPPriceChange.Caption = "Price Change Check"
    End Sub


End Class
