Partial Class FormDevEvtNUnderlyingSdf
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormDevEvtNUnderlyingSdf))
        Me.gcULDetails1 = New DevExpress.XtraEditors.GroupControl()
        Me.txtCallStrikePricePerc1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtCallStrikePrice1 = New DevExpress.XtraEditors.TextEdit()
        Me.lblKOStepdownPerc = New DevExpress.XtraEditors.LabelControl()
        Me.txtKOStepDownPerc1 = New DevExpress.XtraEditors.TextEdit()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.chkFixCallStrikePrice1 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkFixStrikePrice1 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkFixKOPrice1 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkFixKIPrice1 = New DevExpress.XtraEditors.CheckEdit()
        Me.cmbULCode1 = New FendarenControls.FendarenLookUpEdit()
        Me.cmbKOObservation1 = New FendarenControls.FendarenLookUpEdit()
        Me.cmbKIObservation1 = New FendarenControls.FendarenLookUpEdit()
        Me.lblFixKIPrice1 = New DevExpress.XtraEditors.LabelControl()
        Me.lblFixKIPricePerc1 = New DevExpress.XtraEditors.LabelControl()
        Me.lblKIObservation1 = New DevExpress.XtraEditors.LabelControl()
        Me.lblKOObservation1 = New DevExpress.XtraEditors.LabelControl()
        Me.lblKOPrice1 = New DevExpress.XtraEditors.LabelControl()
        Me.lblKOPricePerc1 = New DevExpress.XtraEditors.LabelControl()
        Me.lblStrikePrice1 = New DevExpress.XtraEditors.LabelControl()
        Me.lblStrikePricePerc1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtKIPrice1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtKIPerc1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtKOPrice1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtKOPerc1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtStrikePrice1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtStrikePerc1 = New DevExpress.XtraEditors.TextEdit()
        Me.cmbULCurrency1 = New FendarenControls.FendarenLookUpEdit()
        Me.txtGearingRatio1 = New DevExpress.XtraEditors.TextEdit()
        Me.lblCallableFlag1 = New DevExpress.XtraEditors.LabelControl()
        Me.lblGearingRatio1 = New DevExpress.XtraEditors.LabelControl()
        Me.lblContractRndDec1 = New DevExpress.XtraEditors.LabelControl()
        Me.lblContractRndOption1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtKORebatePerc1 = New DevExpress.XtraEditors.TextEdit()
        Me.lblContractMultiple1 = New DevExpress.XtraEditors.LabelControl()
        Me.lblULSpotPrice1 = New DevExpress.XtraEditors.LabelControl()
        Me.lblULCurrency1 = New DevExpress.XtraEditors.LabelControl()
        Me.lblULOthCode1 = New DevExpress.XtraEditors.LabelControl()
        Me.lblULName1 = New DevExpress.XtraEditors.LabelControl()
        Me.meULName1 = New DevExpress.XtraEditors.MemoEdit()
        Me.lblKORebatePerc1 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbCallableFlag1 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtContractRndDec1 = New DevExpress.XtraEditors.TextEdit()
        Me.lblKOSettLag1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtContractMultiple1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtULSpotPrice1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtULOthCode1 = New DevExpress.XtraEditors.TextEdit()
        Me.lblULCode1 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbContractRoundOpt1 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtKOSettLag1 = New DevExpress.XtraEditors.TextEdit()
        Me.chkFixCouponRate1 = New DevExpress.XtraEditors.CheckEdit()
        Me.gcDevEvtMngt1 = New DevExpress.XtraGrid.GridControl()
        Me.gvDevEvtMngt1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccPeriodNo1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccStartDate1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccEndDate1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccSettleDate1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccTradingDays1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccStrikePricePerc1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtEditPerc = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.gccStrikePrice1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccKOPricePerc1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccKOPrice1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCallStrikePricePerc1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCallStrikePrice1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccKIPricePerc1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccKIPrice1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcObservationPeriod1 = New DevExpress.XtraEditors.GroupControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.gcSelectSecurity = New DevExpress.XtraEditors.GroupControl()
        Me.LabelDerDescription = New DevExpress.XtraEditors.LabelControl()
        Me.meDerDescription = New DevExpress.XtraEditors.MemoEdit()
        Me.meStockName = New DevExpress.XtraEditors.MemoEdit()
        Me.lblIssueDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpIssueDate = New DevExpress.XtraEditors.DateEdit()
        Me.LabelNoOfObsPeriod = New DevExpress.XtraEditors.LabelControl()
        Me.txtMultiplier = New DevExpress.XtraEditors.TextEdit()
        Me.txtNoObsPeriod = New DevExpress.XtraEditors.TextEdit()
        Me.LabelStockName = New DevExpress.XtraEditors.LabelControl()
        Me.LabelMultiplier = New DevExpress.XtraEditors.LabelControl()
        Me.lblMaturityDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpMaturityDate = New DevExpress.XtraEditors.DateEdit()
        Me.txtCPCode = New DevExpress.XtraEditors.TextEdit()
        Me.LabelCurrency = New DevExpress.XtraEditors.LabelControl()
        Me.LabelDerType = New DevExpress.XtraEditors.LabelControl()
        Me.dtpGuaranteedDate = New DevExpress.XtraEditors.DateEdit()
        Me.txtDerType = New DevExpress.XtraEditors.TextEdit()
        Me.btnReset = New DevExpress.XtraEditors.SimpleButton()
        Me.txtCurrency = New DevExpress.XtraEditors.TextEdit()
        Me.LabelCPCode = New DevExpress.XtraEditors.LabelControl()
        Me.lblGuaranteedDate = New DevExpress.XtraEditors.LabelControl()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAddUL = New DevExpress.XtraEditors.SimpleButton()
        Me.chkSameObvPeriod = New DevExpress.XtraEditors.CheckEdit()
        Me.lblStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.cmbStockCode1 = New FendarenControls.FendarenLookUpEdit()
        Me.xtcUL = New DevExpress.XtraTab.XtraTabControl()
        Me.xtpUL1 = New DevExpress.XtraTab.XtraTabPage()
        Me.xtpCoupon = New DevExpress.XtraTab.XtraTabPage()
        Me.gcCPNObservationPeriod = New DevExpress.XtraEditors.GroupControl()
        Me.gcCpnEvtMngt = New DevExpress.XtraGrid.GridControl()
        Me.gvCpnEvtMngt = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccCpnPeriodNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCpnStartDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCpnEndDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCpnSettleDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCpnRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDerSPFrequency = New DevExpress.XtraEditors.TextEdit()
        Me.lblDerSPFrequency = New DevExpress.XtraEditors.LabelControl()
        Me.cmbDerSPExcelBasis = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblDerSPExcelBasis = New DevExpress.XtraEditors.LabelControl()
        Me.txtCouponRate = New DevExpress.XtraEditors.TextEdit()
        Me.lblCouponRate = New DevExpress.XtraEditors.LabelControl()
        CType(Me.gcULDetails1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcULDetails1.SuspendLayout()
        CType(Me.txtCallStrikePricePerc1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCallStrikePrice1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKOStepDownPerc1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.chkFixCallStrikePrice1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFixStrikePrice1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFixKOPrice1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFixKIPrice1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbULCode1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbKOObservation1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbKIObservation1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKIPrice1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKIPerc1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKOPrice1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKOPerc1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStrikePrice1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStrikePerc1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbULCurrency1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGearingRatio1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKORebatePerc1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.meULName1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCallableFlag1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtContractRndDec1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtContractMultiple1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtULSpotPrice1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtULOthCode1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbContractRoundOpt1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKOSettLag1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFixCouponRate1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcDevEvtMngt1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvDevEvtMngt1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEditPerc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcObservationPeriod1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcObservationPeriod1.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.gcSelectSecurity, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcSelectSecurity.SuspendLayout()
        CType(Me.meDerDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.meStockName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpIssueDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpIssueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMultiplier.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNoObsPeriod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpMaturityDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpMaturityDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCPCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpGuaranteedDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpGuaranteedDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDerType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCurrency.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSameObvPeriod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbStockCode1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xtcUL, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xtcUL.SuspendLayout()
        Me.xtpUL1.SuspendLayout()
        Me.xtpCoupon.SuspendLayout()
        CType(Me.gcCPNObservationPeriod, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcCPNObservationPeriod.SuspendLayout()
        CType(Me.gcCpnEvtMngt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvCpnEvtMngt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.txtDerSPFrequency.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbDerSPExcelBasis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCouponRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gcULDetails1
        '
        Me.gcULDetails1.Controls.Add(Me.txtCallStrikePricePerc1)
        Me.gcULDetails1.Controls.Add(Me.txtCallStrikePrice1)
        Me.gcULDetails1.Controls.Add(Me.lblKOStepdownPerc)
        Me.gcULDetails1.Controls.Add(Me.txtKOStepDownPerc1)
        Me.gcULDetails1.Controls.Add(Me.GroupControl1)
        Me.gcULDetails1.Controls.Add(Me.cmbULCode1)
        Me.gcULDetails1.Controls.Add(Me.cmbKOObservation1)
        Me.gcULDetails1.Controls.Add(Me.cmbKIObservation1)
        Me.gcULDetails1.Controls.Add(Me.lblFixKIPrice1)
        Me.gcULDetails1.Controls.Add(Me.lblFixKIPricePerc1)
        Me.gcULDetails1.Controls.Add(Me.lblKIObservation1)
        Me.gcULDetails1.Controls.Add(Me.lblKOObservation1)
        Me.gcULDetails1.Controls.Add(Me.lblKOPrice1)
        Me.gcULDetails1.Controls.Add(Me.lblKOPricePerc1)
        Me.gcULDetails1.Controls.Add(Me.lblStrikePrice1)
        Me.gcULDetails1.Controls.Add(Me.lblStrikePricePerc1)
        Me.gcULDetails1.Controls.Add(Me.txtKIPrice1)
        Me.gcULDetails1.Controls.Add(Me.txtKIPerc1)
        Me.gcULDetails1.Controls.Add(Me.txtKOPrice1)
        Me.gcULDetails1.Controls.Add(Me.txtKOPerc1)
        Me.gcULDetails1.Controls.Add(Me.txtStrikePrice1)
        Me.gcULDetails1.Controls.Add(Me.txtStrikePerc1)
        Me.gcULDetails1.Controls.Add(Me.cmbULCurrency1)
        Me.gcULDetails1.Controls.Add(Me.txtGearingRatio1)
        Me.gcULDetails1.Controls.Add(Me.lblCallableFlag1)
        Me.gcULDetails1.Controls.Add(Me.lblGearingRatio1)
        Me.gcULDetails1.Controls.Add(Me.lblContractRndDec1)
        Me.gcULDetails1.Controls.Add(Me.lblContractRndOption1)
        Me.gcULDetails1.Controls.Add(Me.txtKORebatePerc1)
        Me.gcULDetails1.Controls.Add(Me.lblContractMultiple1)
        Me.gcULDetails1.Controls.Add(Me.lblULSpotPrice1)
        Me.gcULDetails1.Controls.Add(Me.lblULCurrency1)
        Me.gcULDetails1.Controls.Add(Me.lblULOthCode1)
        Me.gcULDetails1.Controls.Add(Me.lblULName1)
        Me.gcULDetails1.Controls.Add(Me.meULName1)
        Me.gcULDetails1.Controls.Add(Me.lblKORebatePerc1)
        Me.gcULDetails1.Controls.Add(Me.cmbCallableFlag1)
        Me.gcULDetails1.Controls.Add(Me.txtContractRndDec1)
        Me.gcULDetails1.Controls.Add(Me.lblKOSettLag1)
        Me.gcULDetails1.Controls.Add(Me.txtContractMultiple1)
        Me.gcULDetails1.Controls.Add(Me.txtULSpotPrice1)
        Me.gcULDetails1.Controls.Add(Me.txtULOthCode1)
        Me.gcULDetails1.Controls.Add(Me.lblULCode1)
        Me.gcULDetails1.Controls.Add(Me.cmbContractRoundOpt1)
        Me.gcULDetails1.Controls.Add(Me.txtKOSettLag1)
        Me.gcULDetails1.Dock = System.Windows.Forms.DockStyle.Top
        Me.gcULDetails1.Location = New System.Drawing.Point(0, 0)
        Me.gcULDetails1.Name = "gcULDetails1"
        Me.gcULDetails1.Size = New System.Drawing.Size(1304, 373)
        Me.gcULDetails1.TabIndex = 0
        Me.gcULDetails1.Text = "Underlying Details (1)"
        '
        'txtCallStrikePricePerc1
        '
        Me.txtCallStrikePricePerc1.Location = New System.Drawing.Point(995, 298)
        Me.txtCallStrikePricePerc1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCallStrikePricePerc1.Name = "txtCallStrikePricePerc1"
        Me.txtCallStrikePricePerc1.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtCallStrikePricePerc1.Properties.Appearance.Options.UseBackColor = True
        Me.txtCallStrikePricePerc1.Size = New System.Drawing.Size(184, 22)
        Me.txtCallStrikePricePerc1.TabIndex = 97
        Me.txtCallStrikePricePerc1.Visible = False
        '
        'txtCallStrikePrice1
        '
        Me.txtCallStrikePrice1.Location = New System.Drawing.Point(995, 271)
        Me.txtCallStrikePrice1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCallStrikePrice1.Name = "txtCallStrikePrice1"
        Me.txtCallStrikePrice1.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtCallStrikePrice1.Properties.Appearance.Options.UseBackColor = True
        Me.txtCallStrikePrice1.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtCallStrikePrice1.Properties.MaskSettings.Set("mask", "p4")
        Me.txtCallStrikePrice1.Properties.UseMaskAsDisplayFormat = True
        Me.txtCallStrikePrice1.Size = New System.Drawing.Size(184, 22)
        Me.txtCallStrikePrice1.TabIndex = 96
        Me.txtCallStrikePrice1.Visible = False
        '
        'lblKOStepdownPerc
        '
        Me.lblKOStepdownPerc.Location = New System.Drawing.Point(545, 267)
        Me.lblKOStepdownPerc.Margin = New System.Windows.Forms.Padding(4)
        Me.lblKOStepdownPerc.Name = "lblKOStepdownPerc"
        Me.lblKOStepdownPerc.Size = New System.Drawing.Size(111, 16)
        Me.lblKOStepdownPerc.TabIndex = 95
        Me.lblKOStepdownPerc.Text = "lblKOStepdownPerc"
        '
        'txtKOStepDownPerc1
        '
        Me.txtKOStepDownPerc1.Location = New System.Drawing.Point(704, 264)
        Me.txtKOStepDownPerc1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKOStepDownPerc1.Name = "txtKOStepDownPerc1"
        Me.txtKOStepDownPerc1.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtKOStepDownPerc1.Properties.Appearance.Options.UseBackColor = True
        Me.txtKOStepDownPerc1.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtKOStepDownPerc1.Properties.MaskSettings.Set("mask", "p4")
        Me.txtKOStepDownPerc1.Properties.UseMaskAsDisplayFormat = True
        Me.txtKOStepDownPerc1.Size = New System.Drawing.Size(184, 22)
        Me.txtKOStepDownPerc1.TabIndex = 33
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.LabelControl2)
        Me.GroupControl1.Controls.Add(Me.LabelControl1)
        Me.GroupControl1.Controls.Add(Me.chkFixCallStrikePrice1)
        Me.GroupControl1.Controls.Add(Me.chkFixStrikePrice1)
        Me.GroupControl1.Controls.Add(Me.chkFixKOPrice1)
        Me.GroupControl1.Controls.Add(Me.chkFixKIPrice1)
        Me.GroupControl1.Location = New System.Drawing.Point(970, 44)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(250, 215)
        Me.GroupControl1.TabIndex = 93
        Me.GroupControl1.Text = "Fixed Price Rate (1)"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Options.UseTextOptions = True
        Me.LabelControl2.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl2.Location = New System.Drawing.Point(40, 60)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(136, 16)
        Me.LabelControl2.TabIndex = 31
        Me.LabelControl2.Text = "ALL Observation Period."
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Options.UseTextOptions = True
        Me.LabelControl1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl1.Location = New System.Drawing.Point(25, 38)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(202, 16)
        Me.LabelControl1.TabIndex = 30
        Me.LabelControl1.Text = "* Checked if Price | Rate same for "
        '
        'chkFixCallStrikePrice1
        '
        Me.chkFixCallStrikePrice1.Location = New System.Drawing.Point(25, 169)
        Me.chkFixCallStrikePrice1.Name = "chkFixCallStrikePrice1"
        Me.chkFixCallStrikePrice1.Properties.Caption = "chkFixCallStrikePrice"
        Me.chkFixCallStrikePrice1.Size = New System.Drawing.Size(189, 21)
        Me.chkFixCallStrikePrice1.TabIndex = 39
        Me.chkFixCallStrikePrice1.Visible = False
        '
        'chkFixStrikePrice1
        '
        Me.chkFixStrikePrice1.Location = New System.Drawing.Point(26, 94)
        Me.chkFixStrikePrice1.Name = "chkFixStrikePrice1"
        Me.chkFixStrikePrice1.Properties.Caption = "chkFixStrikePrice"
        Me.chkFixStrikePrice1.Size = New System.Drawing.Size(189, 21)
        Me.chkFixStrikePrice1.TabIndex = 36
        '
        'chkFixKOPrice1
        '
        Me.chkFixKOPrice1.Location = New System.Drawing.Point(25, 145)
        Me.chkFixKOPrice1.Name = "chkFixKOPrice1"
        Me.chkFixKOPrice1.Properties.Caption = "chkFixKOPrice"
        Me.chkFixKOPrice1.Size = New System.Drawing.Size(189, 21)
        Me.chkFixKOPrice1.TabIndex = 38
        '
        'chkFixKIPrice1
        '
        Me.chkFixKIPrice1.Location = New System.Drawing.Point(25, 121)
        Me.chkFixKIPrice1.Name = "chkFixKIPrice1"
        Me.chkFixKIPrice1.Properties.Caption = "chkFixKIPrice"
        Me.chkFixKIPrice1.Size = New System.Drawing.Size(189, 21)
        Me.chkFixKIPrice1.TabIndex = 37
        '
        'cmbULCode1
        '
        Me.cmbULCode1.Location = New System.Drawing.Point(192, 47)
        Me.cmbULCode1.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbULCode1.Name = "cmbULCode1"
        Me.cmbULCode1.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbULCode1.Properties.Appearance.Options.UseBackColor = True
        Me.cmbULCode1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbULCode1.Properties.DropDownRows = 8
        Me.cmbULCode1.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbULCode1.Properties.HotTrackItems = False
        Me.cmbULCode1.Properties.NullText = ""
        Me.cmbULCode1.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        Me.cmbULCode1.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbULCode1.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbULCode1.Size = New System.Drawing.Size(184, 22)
        Me.cmbULCode1.TabIndex = 15
        '
        'cmbKOObservation1
        '
        Me.cmbKOObservation1.Location = New System.Drawing.Point(192, 298)
        Me.cmbKOObservation1.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbKOObservation1.Name = "cmbKOObservation1"
        Me.cmbKOObservation1.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbKOObservation1.Properties.Appearance.Options.UseBackColor = True
        Me.cmbKOObservation1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbKOObservation1.Properties.DropDownRows = 8
        Me.cmbKOObservation1.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbKOObservation1.Properties.HotTrackItems = False
        Me.cmbKOObservation1.Properties.NullText = ""
        Me.cmbKOObservation1.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        Me.cmbKOObservation1.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbKOObservation1.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbKOObservation1.Size = New System.Drawing.Size(184, 22)
        Me.cmbKOObservation1.TabIndex = 23
        '
        'cmbKIObservation1
        '
        Me.cmbKIObservation1.Location = New System.Drawing.Point(192, 328)
        Me.cmbKIObservation1.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbKIObservation1.Name = "cmbKIObservation1"
        Me.cmbKIObservation1.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbKIObservation1.Properties.Appearance.Options.UseBackColor = True
        Me.cmbKIObservation1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbKIObservation1.Properties.DropDownRows = 8
        Me.cmbKIObservation1.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbKIObservation1.Properties.HotTrackItems = False
        Me.cmbKIObservation1.Properties.NullText = ""
        Me.cmbKIObservation1.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        Me.cmbKIObservation1.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbKIObservation1.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbKIObservation1.Size = New System.Drawing.Size(184, 22)
        Me.cmbKIObservation1.TabIndex = 24
        '
        'lblFixKIPrice1
        '
        Me.lblFixKIPrice1.Location = New System.Drawing.Point(546, 324)
        Me.lblFixKIPrice1.Margin = New System.Windows.Forms.Padding(4)
        Me.lblFixKIPrice1.Name = "lblFixKIPrice1"
        Me.lblFixKIPrice1.Size = New System.Drawing.Size(68, 16)
        Me.lblFixKIPrice1.TabIndex = 90
        Me.lblFixKIPrice1.Text = "lblFixKIPrice"
        '
        'lblFixKIPricePerc1
        '
        Me.lblFixKIPricePerc1.Location = New System.Drawing.Point(546, 297)
        Me.lblFixKIPricePerc1.Margin = New System.Windows.Forms.Padding(4)
        Me.lblFixKIPricePerc1.Name = "lblFixKIPricePerc1"
        Me.lblFixKIPricePerc1.Size = New System.Drawing.Size(93, 16)
        Me.lblFixKIPricePerc1.TabIndex = 89
        Me.lblFixKIPricePerc1.Text = "lblFixKIPricePerc"
        '
        'lblKIObservation1
        '
        Me.lblKIObservation1.Location = New System.Drawing.Point(33, 331)
        Me.lblKIObservation1.Margin = New System.Windows.Forms.Padding(4)
        Me.lblKIObservation1.Name = "lblKIObservation1"
        Me.lblKIObservation1.Size = New System.Drawing.Size(92, 16)
        Me.lblKIObservation1.TabIndex = 79
        Me.lblKIObservation1.Text = "lblKIObservation"
        '
        'lblKOObservation1
        '
        Me.lblKOObservation1.Location = New System.Drawing.Point(33, 301)
        Me.lblKOObservation1.Margin = New System.Windows.Forms.Padding(4)
        Me.lblKOObservation1.Name = "lblKOObservation1"
        Me.lblKOObservation1.Size = New System.Drawing.Size(97, 16)
        Me.lblKOObservation1.TabIndex = 78
        Me.lblKOObservation1.Text = "lblKOObservation"
        '
        'lblKOPrice1
        '
        Me.lblKOPrice1.Location = New System.Drawing.Point(545, 238)
        Me.lblKOPrice1.Margin = New System.Windows.Forms.Padding(4)
        Me.lblKOPrice1.Name = "lblKOPrice1"
        Me.lblKOPrice1.Size = New System.Drawing.Size(57, 16)
        Me.lblKOPrice1.TabIndex = 86
        Me.lblKOPrice1.Text = "lblKOPrice"
        '
        'lblKOPricePerc1
        '
        Me.lblKOPricePerc1.Location = New System.Drawing.Point(545, 211)
        Me.lblKOPricePerc1.Margin = New System.Windows.Forms.Padding(4)
        Me.lblKOPricePerc1.Name = "lblKOPricePerc1"
        Me.lblKOPricePerc1.Size = New System.Drawing.Size(82, 16)
        Me.lblKOPricePerc1.TabIndex = 85
        Me.lblKOPricePerc1.Text = "lblKOPricePerc"
        '
        'lblStrikePrice1
        '
        Me.lblStrikePrice1.Location = New System.Drawing.Point(545, 184)
        Me.lblStrikePrice1.Margin = New System.Windows.Forms.Padding(4)
        Me.lblStrikePrice1.Name = "lblStrikePrice1"
        Me.lblStrikePrice1.Size = New System.Drawing.Size(74, 16)
        Me.lblStrikePrice1.TabIndex = 84
        Me.lblStrikePrice1.Text = "lblStrikePrice"
        '
        'lblStrikePricePerc1
        '
        Me.lblStrikePricePerc1.Location = New System.Drawing.Point(545, 157)
        Me.lblStrikePricePerc1.Margin = New System.Windows.Forms.Padding(4)
        Me.lblStrikePricePerc1.Name = "lblStrikePricePerc1"
        Me.lblStrikePricePerc1.Size = New System.Drawing.Size(99, 16)
        Me.lblStrikePricePerc1.TabIndex = 82
        Me.lblStrikePricePerc1.Text = "lblStrikePricePerc"
        '
        'txtKIPrice1
        '
        Me.txtKIPrice1.Location = New System.Drawing.Point(704, 321)
        Me.txtKIPrice1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKIPrice1.Name = "txtKIPrice1"
        Me.txtKIPrice1.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtKIPrice1.Properties.Appearance.Options.UseBackColor = True
        Me.txtKIPrice1.Size = New System.Drawing.Size(184, 22)
        Me.txtKIPrice1.TabIndex = 35
        '
        'txtKIPerc1
        '
        Me.txtKIPerc1.Location = New System.Drawing.Point(704, 294)
        Me.txtKIPerc1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKIPerc1.Name = "txtKIPerc1"
        Me.txtKIPerc1.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtKIPerc1.Properties.Appearance.Options.UseBackColor = True
        Me.txtKIPerc1.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtKIPerc1.Properties.MaskSettings.Set("mask", "p4")
        Me.txtKIPerc1.Properties.UseMaskAsDisplayFormat = True
        Me.txtKIPerc1.Size = New System.Drawing.Size(184, 22)
        Me.txtKIPerc1.TabIndex = 34
        '
        'txtKOPrice1
        '
        Me.txtKOPrice1.Location = New System.Drawing.Point(704, 235)
        Me.txtKOPrice1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKOPrice1.Name = "txtKOPrice1"
        Me.txtKOPrice1.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtKOPrice1.Properties.Appearance.Options.UseBackColor = True
        Me.txtKOPrice1.Size = New System.Drawing.Size(184, 22)
        Me.txtKOPrice1.TabIndex = 32
        '
        'txtKOPerc1
        '
        Me.txtKOPerc1.Location = New System.Drawing.Point(704, 208)
        Me.txtKOPerc1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKOPerc1.Name = "txtKOPerc1"
        Me.txtKOPerc1.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtKOPerc1.Properties.Appearance.Options.UseBackColor = True
        Me.txtKOPerc1.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtKOPerc1.Properties.MaskSettings.Set("mask", "p4")
        Me.txtKOPerc1.Properties.UseMaskAsDisplayFormat = True
        Me.txtKOPerc1.Size = New System.Drawing.Size(184, 22)
        Me.txtKOPerc1.TabIndex = 31
        '
        'txtStrikePrice1
        '
        Me.txtStrikePrice1.Location = New System.Drawing.Point(704, 181)
        Me.txtStrikePrice1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtStrikePrice1.Name = "txtStrikePrice1"
        Me.txtStrikePrice1.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtStrikePrice1.Properties.Appearance.Options.UseBackColor = True
        Me.txtStrikePrice1.Size = New System.Drawing.Size(184, 22)
        Me.txtStrikePrice1.TabIndex = 30
        '
        'txtStrikePerc1
        '
        Me.txtStrikePerc1.Location = New System.Drawing.Point(704, 154)
        Me.txtStrikePerc1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtStrikePerc1.Name = "txtStrikePerc1"
        Me.txtStrikePerc1.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtStrikePerc1.Properties.Appearance.Options.UseBackColor = True
        Me.txtStrikePerc1.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtStrikePerc1.Properties.MaskSettings.Set("mask", "p4")
        Me.txtStrikePerc1.Properties.UseMaskAsDisplayFormat = True
        Me.txtStrikePerc1.Size = New System.Drawing.Size(184, 22)
        Me.txtStrikePerc1.TabIndex = 29
        '
        'cmbULCurrency1
        '
        Me.cmbULCurrency1.Location = New System.Drawing.Point(192, 150)
        Me.cmbULCurrency1.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbULCurrency1.Name = "cmbULCurrency1"
        Me.cmbULCurrency1.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbULCurrency1.Properties.Appearance.Options.UseBackColor = True
        Me.cmbULCurrency1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbULCurrency1.Properties.DropDownRows = 8
        Me.cmbULCurrency1.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbULCurrency1.Properties.HotTrackItems = False
        Me.cmbULCurrency1.Properties.NullText = ""
        Me.cmbULCurrency1.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        Me.cmbULCurrency1.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbULCurrency1.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbULCurrency1.Size = New System.Drawing.Size(184, 22)
        Me.cmbULCurrency1.TabIndex = 18
        '
        'txtGearingRatio1
        '
        Me.txtGearingRatio1.Location = New System.Drawing.Point(192, 270)
        Me.txtGearingRatio1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtGearingRatio1.Name = "txtGearingRatio1"
        Me.txtGearingRatio1.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtGearingRatio1.Properties.Appearance.Options.UseBackColor = True
        Me.txtGearingRatio1.Size = New System.Drawing.Size(184, 22)
        Me.txtGearingRatio1.TabIndex = 22
        '
        'lblCallableFlag1
        '
        Me.lblCallableFlag1.Location = New System.Drawing.Point(545, 52)
        Me.lblCallableFlag1.Margin = New System.Windows.Forms.Padding(4)
        Me.lblCallableFlag1.Name = "lblCallableFlag1"
        Me.lblCallableFlag1.Size = New System.Drawing.Size(82, 16)
        Me.lblCallableFlag1.TabIndex = 45
        Me.lblCallableFlag1.Text = "lblCallableFlag"
        '
        'lblGearingRatio1
        '
        Me.lblGearingRatio1.Location = New System.Drawing.Point(33, 273)
        Me.lblGearingRatio1.Margin = New System.Windows.Forms.Padding(4)
        Me.lblGearingRatio1.Name = "lblGearingRatio1"
        Me.lblGearingRatio1.Size = New System.Drawing.Size(86, 16)
        Me.lblGearingRatio1.TabIndex = 44
        Me.lblGearingRatio1.Text = "lblGearingRatio"
        '
        'lblContractRndDec1
        '
        Me.lblContractRndDec1.Location = New System.Drawing.Point(33, 243)
        Me.lblContractRndDec1.Margin = New System.Windows.Forms.Padding(4)
        Me.lblContractRndDec1.Name = "lblContractRndDec1"
        Me.lblContractRndDec1.Size = New System.Drawing.Size(104, 16)
        Me.lblContractRndDec1.TabIndex = 43
        Me.lblContractRndDec1.Text = "lblContractRndDec"
        '
        'lblContractRndOption1
        '
        Me.lblContractRndOption1.Location = New System.Drawing.Point(33, 213)
        Me.lblContractRndOption1.Margin = New System.Windows.Forms.Padding(4)
        Me.lblContractRndOption1.Name = "lblContractRndOption1"
        Me.lblContractRndOption1.Size = New System.Drawing.Size(120, 16)
        Me.lblContractRndOption1.TabIndex = 42
        Me.lblContractRndOption1.Text = "lblContractRndOption"
        '
        'txtKORebatePerc1
        '
        Me.txtKORebatePerc1.Location = New System.Drawing.Point(704, 101)
        Me.txtKORebatePerc1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKORebatePerc1.Name = "txtKORebatePerc1"
        Me.txtKORebatePerc1.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtKORebatePerc1.Properties.Appearance.Options.UseBackColor = True
        Me.txtKORebatePerc1.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtKORebatePerc1.Properties.MaskSettings.Set("mask", "p4")
        Me.txtKORebatePerc1.Properties.UseMaskAsDisplayFormat = True
        Me.txtKORebatePerc1.Size = New System.Drawing.Size(184, 22)
        Me.txtKORebatePerc1.TabIndex = 27
        '
        'lblContractMultiple1
        '
        Me.lblContractMultiple1.Location = New System.Drawing.Point(33, 183)
        Me.lblContractMultiple1.Margin = New System.Windows.Forms.Padding(4)
        Me.lblContractMultiple1.Name = "lblContractMultiple1"
        Me.lblContractMultiple1.Size = New System.Drawing.Size(105, 16)
        Me.lblContractMultiple1.TabIndex = 41
        Me.lblContractMultiple1.Text = "lblContractMultiple"
        '
        'lblULSpotPrice1
        '
        Me.lblULSpotPrice1.Location = New System.Drawing.Point(545, 130)
        Me.lblULSpotPrice1.Margin = New System.Windows.Forms.Padding(4)
        Me.lblULSpotPrice1.Name = "lblULSpotPrice1"
        Me.lblULSpotPrice1.Size = New System.Drawing.Size(81, 16)
        Me.lblULSpotPrice1.TabIndex = 40
        Me.lblULSpotPrice1.Text = "lblULSpotPrice"
        '
        'lblULCurrency1
        '
        Me.lblULCurrency1.Location = New System.Drawing.Point(33, 153)
        Me.lblULCurrency1.Margin = New System.Windows.Forms.Padding(4)
        Me.lblULCurrency1.Name = "lblULCurrency1"
        Me.lblULCurrency1.Size = New System.Drawing.Size(78, 16)
        Me.lblULCurrency1.TabIndex = 39
        Me.lblULCurrency1.Text = "lblULCurrency"
        '
        'lblULOthCode1
        '
        Me.lblULOthCode1.Location = New System.Drawing.Point(33, 123)
        Me.lblULOthCode1.Margin = New System.Windows.Forms.Padding(4)
        Me.lblULOthCode1.Name = "lblULOthCode1"
        Me.lblULOthCode1.Size = New System.Drawing.Size(76, 16)
        Me.lblULOthCode1.TabIndex = 38
        Me.lblULOthCode1.Text = "lblULOthCode"
        '
        'lblULName1
        '
        Me.lblULName1.Location = New System.Drawing.Point(33, 79)
        Me.lblULName1.Margin = New System.Windows.Forms.Padding(4)
        Me.lblULName1.Name = "lblULName1"
        Me.lblULName1.Size = New System.Drawing.Size(60, 16)
        Me.lblULName1.TabIndex = 37
        Me.lblULName1.Text = "lblULName"
        '
        'meULName1
        '
        Me.meULName1.Location = New System.Drawing.Point(192, 76)
        Me.meULName1.Name = "meULName1"
        Me.meULName1.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.meULName1.Properties.Appearance.Options.UseBackColor = True
        Me.meULName1.Size = New System.Drawing.Size(298, 37)
        Me.meULName1.TabIndex = 16
        '
        'lblKORebatePerc1
        '
        Me.lblKORebatePerc1.Location = New System.Drawing.Point(545, 104)
        Me.lblKORebatePerc1.Margin = New System.Windows.Forms.Padding(4)
        Me.lblKORebatePerc1.Name = "lblKORebatePerc1"
        Me.lblKORebatePerc1.Size = New System.Drawing.Size(94, 16)
        Me.lblKORebatePerc1.TabIndex = 47
        Me.lblKORebatePerc1.Text = "lblKORebatePerc"
        '
        'cmbCallableFlag1
        '
        Me.cmbCallableFlag1.Location = New System.Drawing.Point(704, 49)
        Me.cmbCallableFlag1.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbCallableFlag1.Name = "cmbCallableFlag1"
        Me.cmbCallableFlag1.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbCallableFlag1.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCallableFlag1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.cmbCallableFlag1.Properties.Items.AddRange(New Object() {"No", "Yes"})
        Me.cmbCallableFlag1.Size = New System.Drawing.Size(184, 22)
        Me.cmbCallableFlag1.TabIndex = 25
        '
        'txtContractRndDec1
        '
        Me.txtContractRndDec1.Location = New System.Drawing.Point(192, 240)
        Me.txtContractRndDec1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtContractRndDec1.Name = "txtContractRndDec1"
        Me.txtContractRndDec1.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtContractRndDec1.Properties.Appearance.Options.UseBackColor = True
        Me.txtContractRndDec1.Size = New System.Drawing.Size(184, 22)
        Me.txtContractRndDec1.TabIndex = 21
        '
        'lblKOSettLag1
        '
        Me.lblKOSettLag1.Location = New System.Drawing.Point(545, 78)
        Me.lblKOSettLag1.Margin = New System.Windows.Forms.Padding(4)
        Me.lblKOSettLag1.Name = "lblKOSettLag1"
        Me.lblKOSettLag1.Size = New System.Drawing.Size(72, 16)
        Me.lblKOSettLag1.TabIndex = 46
        Me.lblKOSettLag1.Text = "lblKOSettLag"
        '
        'txtContractMultiple1
        '
        Me.txtContractMultiple1.Location = New System.Drawing.Point(192, 180)
        Me.txtContractMultiple1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtContractMultiple1.Name = "txtContractMultiple1"
        Me.txtContractMultiple1.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtContractMultiple1.Properties.Appearance.Options.UseBackColor = True
        Me.txtContractMultiple1.Size = New System.Drawing.Size(184, 22)
        Me.txtContractMultiple1.TabIndex = 19
        '
        'txtULSpotPrice1
        '
        Me.txtULSpotPrice1.Location = New System.Drawing.Point(704, 127)
        Me.txtULSpotPrice1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtULSpotPrice1.Name = "txtULSpotPrice1"
        Me.txtULSpotPrice1.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtULSpotPrice1.Properties.Appearance.Options.UseBackColor = True
        Me.txtULSpotPrice1.Size = New System.Drawing.Size(184, 22)
        Me.txtULSpotPrice1.TabIndex = 28
        '
        'txtULOthCode1
        '
        Me.txtULOthCode1.Location = New System.Drawing.Point(192, 120)
        Me.txtULOthCode1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtULOthCode1.Name = "txtULOthCode1"
        Me.txtULOthCode1.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtULOthCode1.Properties.Appearance.Options.UseBackColor = True
        Me.txtULOthCode1.Size = New System.Drawing.Size(184, 22)
        Me.txtULOthCode1.TabIndex = 17
        '
        'lblULCode1
        '
        Me.lblULCode1.Location = New System.Drawing.Point(33, 50)
        Me.lblULCode1.Margin = New System.Windows.Forms.Padding(4)
        Me.lblULCode1.Name = "lblULCode1"
        Me.lblULCode1.Size = New System.Drawing.Size(56, 16)
        Me.lblULCode1.TabIndex = 25
        Me.lblULCode1.Text = "lblULCode"
        '
        'cmbContractRoundOpt1
        '
        Me.cmbContractRoundOpt1.Location = New System.Drawing.Point(192, 210)
        Me.cmbContractRoundOpt1.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbContractRoundOpt1.Name = "cmbContractRoundOpt1"
        Me.cmbContractRoundOpt1.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbContractRoundOpt1.Properties.Appearance.Options.UseBackColor = True
        Me.cmbContractRoundOpt1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.cmbContractRoundOpt1.Properties.Items.AddRange(New Object() {"0 - Round to Nearest", "1 - Round Down", "2 - Round Up"})
        Me.cmbContractRoundOpt1.Size = New System.Drawing.Size(184, 22)
        Me.cmbContractRoundOpt1.TabIndex = 20
        '
        'txtKOSettLag1
        '
        Me.txtKOSettLag1.Location = New System.Drawing.Point(704, 75)
        Me.txtKOSettLag1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKOSettLag1.Name = "txtKOSettLag1"
        Me.txtKOSettLag1.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtKOSettLag1.Properties.Appearance.Options.UseBackColor = True
        Me.txtKOSettLag1.Size = New System.Drawing.Size(184, 22)
        Me.txtKOSettLag1.TabIndex = 26
        '
        'chkFixCouponRate1
        '
        Me.chkFixCouponRate1.Location = New System.Drawing.Point(399, 43)
        Me.chkFixCouponRate1.Name = "chkFixCouponRate1"
        Me.chkFixCouponRate1.Properties.Caption = "chkFixCouponRate"
        Me.chkFixCouponRate1.Size = New System.Drawing.Size(189, 21)
        Me.chkFixCouponRate1.TabIndex = 18
        '
        'gcDevEvtMngt1
        '
        Me.gcDevEvtMngt1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcDevEvtMngt1.Location = New System.Drawing.Point(2, 28)
        Me.gcDevEvtMngt1.MainView = Me.gvDevEvtMngt1
        Me.gcDevEvtMngt1.Name = "gcDevEvtMngt1"
        Me.gcDevEvtMngt1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.txtEditPerc})
        Me.gcDevEvtMngt1.Size = New System.Drawing.Size(1300, 193)
        Me.gcDevEvtMngt1.TabIndex = 39
        Me.gcDevEvtMngt1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvDevEvtMngt1})
        '
        'gvDevEvtMngt1
        '
        Me.gvDevEvtMngt1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccPeriodNo1, Me.gccStartDate1, Me.gccEndDate1, Me.gccSettleDate1, Me.gccTradingDays1, Me.gccStrikePricePerc1, Me.gccStrikePrice1, Me.gccKOPricePerc1, Me.gccKOPrice1, Me.gccCallStrikePricePerc1, Me.gccCallStrikePrice1, Me.gccKIPricePerc1, Me.gccKIPrice1})
        Me.gvDevEvtMngt1.GridControl = Me.gcDevEvtMngt1
        Me.gvDevEvtMngt1.Name = "gvDevEvtMngt1"
        Me.gvDevEvtMngt1.OptionsCustomization.AllowSort = False
        Me.gvDevEvtMngt1.OptionsView.ColumnAutoWidth = False
        Me.gvDevEvtMngt1.OptionsView.ShowGroupPanel = False
        '
        'gccPeriodNo1
        '
        Me.gccPeriodNo1.Caption = "gccPeriodNo"
        Me.gccPeriodNo1.FieldName = "PeriodNo"
        Me.gccPeriodNo1.MinWidth = 25
        Me.gccPeriodNo1.Name = "gccPeriodNo1"
        Me.gccPeriodNo1.OptionsColumn.AllowEdit = False
        Me.gccPeriodNo1.Visible = True
        Me.gccPeriodNo1.VisibleIndex = 0
        Me.gccPeriodNo1.Width = 94
        '
        'gccStartDate1
        '
        Me.gccStartDate1.Caption = "gccStartDate"
        Me.gccStartDate1.FieldName = "StartDate"
        Me.gccStartDate1.MinWidth = 25
        Me.gccStartDate1.Name = "gccStartDate1"
        Me.gccStartDate1.Visible = True
        Me.gccStartDate1.VisibleIndex = 1
        Me.gccStartDate1.Width = 94
        '
        'gccEndDate1
        '
        Me.gccEndDate1.Caption = "gccEndDate"
        Me.gccEndDate1.FieldName = "EndDate"
        Me.gccEndDate1.MinWidth = 25
        Me.gccEndDate1.Name = "gccEndDate1"
        Me.gccEndDate1.Visible = True
        Me.gccEndDate1.VisibleIndex = 2
        Me.gccEndDate1.Width = 94
        '
        'gccSettleDate1
        '
        Me.gccSettleDate1.Caption = "gccSettleDate"
        Me.gccSettleDate1.FieldName = "SettlementDate"
        Me.gccSettleDate1.MinWidth = 25
        Me.gccSettleDate1.Name = "gccSettleDate1"
        Me.gccSettleDate1.Visible = True
        Me.gccSettleDate1.VisibleIndex = 3
        Me.gccSettleDate1.Width = 94
        '
        'gccTradingDays1
        '
        Me.gccTradingDays1.Caption = "gccTradingDays"
        Me.gccTradingDays1.FieldName = "TradingDays"
        Me.gccTradingDays1.MinWidth = 25
        Me.gccTradingDays1.Name = "gccTradingDays1"
        Me.gccTradingDays1.Visible = True
        Me.gccTradingDays1.VisibleIndex = 4
        Me.gccTradingDays1.Width = 94
        '
        'gccStrikePricePerc1
        '
        Me.gccStrikePricePerc1.Caption = "gccStrikePricePerc"
        Me.gccStrikePricePerc1.ColumnEdit = Me.txtEditPerc
        Me.gccStrikePricePerc1.DisplayFormat.FormatString = "p4"
        Me.gccStrikePricePerc1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccStrikePricePerc1.FieldName = "FlStrikePricePerc"
        Me.gccStrikePricePerc1.MinWidth = 25
        Me.gccStrikePricePerc1.Name = "gccStrikePricePerc1"
        Me.gccStrikePricePerc1.Visible = True
        Me.gccStrikePricePerc1.VisibleIndex = 5
        Me.gccStrikePricePerc1.Width = 94
        '
        'txtEditPerc
        '
        Me.txtEditPerc.AutoHeight = False
        Me.txtEditPerc.DisplayFormat.FormatString = "p4"
        Me.txtEditPerc.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtEditPerc.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtEditPerc.MaskSettings.Set("mask", "p6")
        Me.txtEditPerc.Name = "txtEditPerc"
        '
        'gccStrikePrice1
        '
        Me.gccStrikePrice1.Caption = "gccStrikePrice"
        Me.gccStrikePrice1.FieldName = "FlStrikePrice"
        Me.gccStrikePrice1.MinWidth = 25
        Me.gccStrikePrice1.Name = "gccStrikePrice1"
        Me.gccStrikePrice1.Visible = True
        Me.gccStrikePrice1.VisibleIndex = 6
        Me.gccStrikePrice1.Width = 94
        '
        'gccKOPricePerc1
        '
        Me.gccKOPricePerc1.Caption = "gccKOPricePerc"
        Me.gccKOPricePerc1.ColumnEdit = Me.txtEditPerc
        Me.gccKOPricePerc1.DisplayFormat.FormatString = "p4"
        Me.gccKOPricePerc1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccKOPricePerc1.FieldName = "FlKOPricePerc"
        Me.gccKOPricePerc1.MinWidth = 25
        Me.gccKOPricePerc1.Name = "gccKOPricePerc1"
        Me.gccKOPricePerc1.Visible = True
        Me.gccKOPricePerc1.VisibleIndex = 7
        Me.gccKOPricePerc1.Width = 94
        '
        'gccKOPrice1
        '
        Me.gccKOPrice1.Caption = "gccKOPrice"
        Me.gccKOPrice1.FieldName = "FlKOPrice"
        Me.gccKOPrice1.MinWidth = 25
        Me.gccKOPrice1.Name = "gccKOPrice1"
        Me.gccKOPrice1.Visible = True
        Me.gccKOPrice1.VisibleIndex = 8
        Me.gccKOPrice1.Width = 94
        '
        'gccCallStrikePricePerc1
        '
        Me.gccCallStrikePricePerc1.Caption = "gccCallStrikePricePerc"
        Me.gccCallStrikePricePerc1.ColumnEdit = Me.txtEditPerc
        Me.gccCallStrikePricePerc1.DisplayFormat.FormatString = "p4"
        Me.gccCallStrikePricePerc1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccCallStrikePricePerc1.FieldName = "FlCallStrikePricePerc"
        Me.gccCallStrikePricePerc1.MinWidth = 25
        Me.gccCallStrikePricePerc1.Name = "gccCallStrikePricePerc1"
        Me.gccCallStrikePricePerc1.Visible = True
        Me.gccCallStrikePricePerc1.VisibleIndex = 11
        Me.gccCallStrikePricePerc1.Width = 94
        '
        'gccCallStrikePrice1
        '
        Me.gccCallStrikePrice1.Caption = "gccCallStrikePrice"
        Me.gccCallStrikePrice1.FieldName = "FlCallStrikePrice"
        Me.gccCallStrikePrice1.MinWidth = 25
        Me.gccCallStrikePrice1.Name = "gccCallStrikePrice1"
        Me.gccCallStrikePrice1.Visible = True
        Me.gccCallStrikePrice1.VisibleIndex = 12
        Me.gccCallStrikePrice1.Width = 94
        '
        'gccKIPricePerc1
        '
        Me.gccKIPricePerc1.Caption = "gccKIPricePerc"
        Me.gccKIPricePerc1.ColumnEdit = Me.txtEditPerc
        Me.gccKIPricePerc1.DisplayFormat.FormatString = "p4"
        Me.gccKIPricePerc1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccKIPricePerc1.FieldName = "FlKIPricePerc"
        Me.gccKIPricePerc1.MinWidth = 25
        Me.gccKIPricePerc1.Name = "gccKIPricePerc1"
        Me.gccKIPricePerc1.Visible = True
        Me.gccKIPricePerc1.VisibleIndex = 9
        Me.gccKIPricePerc1.Width = 94
        '
        'gccKIPrice1
        '
        Me.gccKIPrice1.Caption = "gccKIPrice"
        Me.gccKIPrice1.FieldName = "FlKIPrice"
        Me.gccKIPrice1.MinWidth = 25
        Me.gccKIPrice1.Name = "gccKIPrice1"
        Me.gccKIPrice1.Visible = True
        Me.gccKIPrice1.VisibleIndex = 10
        Me.gccKIPrice1.Width = 94
        '
        'gcObservationPeriod1
        '
        Me.gcObservationPeriod1.Controls.Add(Me.gcDevEvtMngt1)
        Me.gcObservationPeriod1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcObservationPeriod1.Location = New System.Drawing.Point(0, 373)
        Me.gcObservationPeriod1.Name = "gcObservationPeriod1"
        Me.gcObservationPeriod1.Size = New System.Drawing.Size(1304, 223)
        Me.gcObservationPeriod1.TabIndex = 3
        Me.gcObservationPeriod1.Text = "Observation Period (1)"
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.gcSelectSecurity)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl3.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(1306, 250)
        Me.PanelControl3.TabIndex = 65
        '
        'gcSelectSecurity
        '
        Me.gcSelectSecurity.Controls.Add(Me.LabelDerDescription)
        Me.gcSelectSecurity.Controls.Add(Me.meDerDescription)
        Me.gcSelectSecurity.Controls.Add(Me.meStockName)
        Me.gcSelectSecurity.Controls.Add(Me.lblIssueDate)
        Me.gcSelectSecurity.Controls.Add(Me.dtpIssueDate)
        Me.gcSelectSecurity.Controls.Add(Me.LabelNoOfObsPeriod)
        Me.gcSelectSecurity.Controls.Add(Me.txtMultiplier)
        Me.gcSelectSecurity.Controls.Add(Me.txtNoObsPeriod)
        Me.gcSelectSecurity.Controls.Add(Me.LabelStockName)
        Me.gcSelectSecurity.Controls.Add(Me.LabelMultiplier)
        Me.gcSelectSecurity.Controls.Add(Me.lblMaturityDate)
        Me.gcSelectSecurity.Controls.Add(Me.dtpMaturityDate)
        Me.gcSelectSecurity.Controls.Add(Me.txtCPCode)
        Me.gcSelectSecurity.Controls.Add(Me.LabelCurrency)
        Me.gcSelectSecurity.Controls.Add(Me.LabelDerType)
        Me.gcSelectSecurity.Controls.Add(Me.dtpGuaranteedDate)
        Me.gcSelectSecurity.Controls.Add(Me.txtDerType)
        Me.gcSelectSecurity.Controls.Add(Me.btnReset)
        Me.gcSelectSecurity.Controls.Add(Me.txtCurrency)
        Me.gcSelectSecurity.Controls.Add(Me.LabelCPCode)
        Me.gcSelectSecurity.Controls.Add(Me.lblGuaranteedDate)
        Me.gcSelectSecurity.Controls.Add(Me.btnSave)
        Me.gcSelectSecurity.Controls.Add(Me.btnAddUL)
        Me.gcSelectSecurity.Controls.Add(Me.chkSameObvPeriod)
        Me.gcSelectSecurity.Controls.Add(Me.lblStockCode)
        Me.gcSelectSecurity.Controls.Add(Me.cmbStockCode1)
        Me.gcSelectSecurity.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcSelectSecurity.Location = New System.Drawing.Point(2, 2)
        Me.gcSelectSecurity.Name = "gcSelectSecurity"
        Me.gcSelectSecurity.Size = New System.Drawing.Size(1302, 246)
        Me.gcSelectSecurity.TabIndex = 0
        Me.gcSelectSecurity.Text = "Select Security"
        '
        'LabelDerDescription
        '
        Me.LabelDerDescription.Location = New System.Drawing.Point(458, 45)
        Me.LabelDerDescription.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelDerDescription.Name = "LabelDerDescription"
        Me.LabelDerDescription.Size = New System.Drawing.Size(113, 16)
        Me.LabelDerDescription.TabIndex = 205
        Me.LabelDerDescription.Text = "LabelDerDescription"
        '
        'meDerDescription
        '
        Me.meDerDescription.Location = New System.Drawing.Point(617, 43)
        Me.meDerDescription.Margin = New System.Windows.Forms.Padding(4)
        Me.meDerDescription.Name = "meDerDescription"
        Me.meDerDescription.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.meDerDescription.Properties.Appearance.Options.UseBackColor = True
        Me.meDerDescription.Size = New System.Drawing.Size(443, 62)
        Me.meDerDescription.TabIndex = 7
        '
        'meStockName
        '
        Me.meStockName.Enabled = False
        Me.meStockName.Location = New System.Drawing.Point(617, 111)
        Me.meStockName.Margin = New System.Windows.Forms.Padding(4)
        Me.meStockName.Name = "meStockName"
        Me.meStockName.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.meStockName.Properties.Appearance.Options.UseBackColor = True
        Me.meStockName.Size = New System.Drawing.Size(439, 22)
        Me.meStockName.TabIndex = 7
        '
        'lblIssueDate
        '
        Me.lblIssueDate.Location = New System.Drawing.Point(32, 72)
        Me.lblIssueDate.Margin = New System.Windows.Forms.Padding(4)
        Me.lblIssueDate.Name = "lblIssueDate"
        Me.lblIssueDate.Size = New System.Drawing.Size(69, 16)
        Me.lblIssueDate.TabIndex = 204
        Me.lblIssueDate.Text = "lblIssueDate"
        '
        'dtpIssueDate
        '
        Me.dtpIssueDate.EditValue = Nothing
        Me.dtpIssueDate.Location = New System.Drawing.Point(195, 69)
        Me.dtpIssueDate.Margin = New System.Windows.Forms.Padding(4)
        Me.dtpIssueDate.Name = "dtpIssueDate"
        Me.dtpIssueDate.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.dtpIssueDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpIssueDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.dtpIssueDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpIssueDate.Size = New System.Drawing.Size(184, 22)
        Me.dtpIssueDate.TabIndex = 2
        '
        'LabelNoOfObsPeriod
        '
        Me.LabelNoOfObsPeriod.Location = New System.Drawing.Point(32, 190)
        Me.LabelNoOfObsPeriod.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelNoOfObsPeriod.Name = "LabelNoOfObsPeriod"
        Me.LabelNoOfObsPeriod.Size = New System.Drawing.Size(116, 16)
        Me.LabelNoOfObsPeriod.TabIndex = 202
        Me.LabelNoOfObsPeriod.Text = "LabelNoOfObsPeriod"
        '
        'txtMultiplier
        '
        Me.txtMultiplier.Location = New System.Drawing.Point(195, 156)
        Me.txtMultiplier.Margin = New System.Windows.Forms.Padding(4)
        Me.txtMultiplier.Name = "txtMultiplier"
        Me.txtMultiplier.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtMultiplier.Properties.Appearance.Options.UseBackColor = True
        Me.txtMultiplier.Size = New System.Drawing.Size(184, 22)
        Me.txtMultiplier.TabIndex = 5
        '
        'txtNoObsPeriod
        '
        Me.txtNoObsPeriod.Location = New System.Drawing.Point(195, 184)
        Me.txtNoObsPeriod.Margin = New System.Windows.Forms.Padding(4)
        Me.txtNoObsPeriod.Name = "txtNoObsPeriod"
        Me.txtNoObsPeriod.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtNoObsPeriod.Properties.Appearance.Options.UseBackColor = True
        Me.txtNoObsPeriod.Size = New System.Drawing.Size(184, 22)
        Me.txtNoObsPeriod.TabIndex = 6
        '
        'LabelStockName
        '
        Me.LabelStockName.Location = New System.Drawing.Point(458, 113)
        Me.LabelStockName.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelStockName.Name = "LabelStockName"
        Me.LabelStockName.Size = New System.Drawing.Size(94, 16)
        Me.LabelStockName.TabIndex = 197
        Me.LabelStockName.Text = "LabelStockName"
        '
        'LabelMultiplier
        '
        Me.LabelMultiplier.Location = New System.Drawing.Point(32, 162)
        Me.LabelMultiplier.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelMultiplier.Name = "LabelMultiplier"
        Me.LabelMultiplier.Size = New System.Drawing.Size(82, 16)
        Me.LabelMultiplier.TabIndex = 108
        Me.LabelMultiplier.Text = "LabelMultiplier"
        '
        'lblMaturityDate
        '
        Me.lblMaturityDate.Location = New System.Drawing.Point(32, 102)
        Me.lblMaturityDate.Margin = New System.Windows.Forms.Padding(4)
        Me.lblMaturityDate.Name = "lblMaturityDate"
        Me.lblMaturityDate.Size = New System.Drawing.Size(85, 16)
        Me.lblMaturityDate.TabIndex = 106
        Me.lblMaturityDate.Text = "lblMaturityDate"
        '
        'dtpMaturityDate
        '
        Me.dtpMaturityDate.EditValue = Nothing
        Me.dtpMaturityDate.Location = New System.Drawing.Point(195, 99)
        Me.dtpMaturityDate.Margin = New System.Windows.Forms.Padding(4)
        Me.dtpMaturityDate.Name = "dtpMaturityDate"
        Me.dtpMaturityDate.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.dtpMaturityDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpMaturityDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.dtpMaturityDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpMaturityDate.Size = New System.Drawing.Size(184, 22)
        Me.dtpMaturityDate.TabIndex = 3
        '
        'txtCPCode
        '
        Me.txtCPCode.Enabled = False
        Me.txtCPCode.Location = New System.Drawing.Point(617, 171)
        Me.txtCPCode.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCPCode.Name = "txtCPCode"
        Me.txtCPCode.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCPCode.Properties.Appearance.Options.UseBackColor = True
        Me.txtCPCode.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtCPCode.Size = New System.Drawing.Size(239, 22)
        Me.txtCPCode.TabIndex = 9
        '
        'LabelCurrency
        '
        Me.LabelCurrency.Location = New System.Drawing.Point(458, 144)
        Me.LabelCurrency.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelCurrency.Name = "LabelCurrency"
        Me.LabelCurrency.Size = New System.Drawing.Size(81, 16)
        Me.LabelCurrency.TabIndex = 193
        Me.LabelCurrency.Text = "LabelCurrency"
        '
        'LabelDerType
        '
        Me.LabelDerType.Location = New System.Drawing.Point(458, 204)
        Me.LabelDerType.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelDerType.Name = "LabelDerType"
        Me.LabelDerType.Size = New System.Drawing.Size(78, 16)
        Me.LabelDerType.TabIndex = 194
        Me.LabelDerType.Text = "LabelDerType"
        '
        'dtpGuaranteedDate
        '
        Me.dtpGuaranteedDate.EditValue = Nothing
        Me.dtpGuaranteedDate.Location = New System.Drawing.Point(195, 129)
        Me.dtpGuaranteedDate.Margin = New System.Windows.Forms.Padding(4)
        Me.dtpGuaranteedDate.Name = "dtpGuaranteedDate"
        Me.dtpGuaranteedDate.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.dtpGuaranteedDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpGuaranteedDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.dtpGuaranteedDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpGuaranteedDate.Size = New System.Drawing.Size(184, 22)
        Me.dtpGuaranteedDate.TabIndex = 4
        '
        'txtDerType
        '
        Me.txtDerType.Enabled = False
        Me.txtDerType.Location = New System.Drawing.Point(617, 201)
        Me.txtDerType.Margin = New System.Windows.Forms.Padding(4)
        Me.txtDerType.Name = "txtDerType"
        Me.txtDerType.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtDerType.Properties.Appearance.Options.UseBackColor = True
        Me.txtDerType.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtDerType.Size = New System.Drawing.Size(239, 22)
        Me.txtDerType.TabIndex = 10
        '
        'btnReset
        '
        Me.btnReset.ImageOptions.Image = CType(resources.GetObject("btnReset.ImageOptions.Image"), System.Drawing.Image)
        Me.btnReset.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnReset.Location = New System.Drawing.Point(911, 154)
        Me.btnReset.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(117, 85)
        Me.btnReset.TabIndex = 40
        Me.btnReset.Text = "btnReset"
        '
        'txtCurrency
        '
        Me.txtCurrency.Enabled = False
        Me.txtCurrency.Location = New System.Drawing.Point(617, 141)
        Me.txtCurrency.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCurrency.Name = "txtCurrency"
        Me.txtCurrency.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCurrency.Properties.Appearance.Options.UseBackColor = True
        Me.txtCurrency.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtCurrency.Size = New System.Drawing.Size(239, 22)
        Me.txtCurrency.TabIndex = 8
        '
        'LabelCPCode
        '
        Me.LabelCPCode.Location = New System.Drawing.Point(458, 174)
        Me.LabelCPCode.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelCPCode.Name = "LabelCPCode"
        Me.LabelCPCode.Size = New System.Drawing.Size(74, 16)
        Me.LabelCPCode.TabIndex = 198
        Me.LabelCPCode.Text = "LabelCPCode"
        '
        'lblGuaranteedDate
        '
        Me.lblGuaranteedDate.Location = New System.Drawing.Point(32, 132)
        Me.lblGuaranteedDate.Margin = New System.Windows.Forms.Padding(4)
        Me.lblGuaranteedDate.Name = "lblGuaranteedDate"
        Me.lblGuaranteedDate.Size = New System.Drawing.Size(105, 16)
        Me.lblGuaranteedDate.TabIndex = 105
        Me.lblGuaranteedDate.Text = "lblGuaranteedDate"
        '
        'btnSave
        '
        Me.btnSave.ImageOptions.Image = CType(resources.GetObject("btnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnSave.Location = New System.Drawing.Point(1145, 154)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(117, 85)
        Me.btnSave.TabIndex = 42
        Me.btnSave.Text = "btnSave"
        '
        'btnAddUL
        '
        Me.btnAddUL.ImageOptions.Image = CType(resources.GetObject("btnAddUL.ImageOptions.Image"), System.Drawing.Image)
        Me.btnAddUL.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnAddUL.Location = New System.Drawing.Point(1028, 154)
        Me.btnAddUL.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnAddUL.Name = "btnAddUL"
        Me.btnAddUL.Size = New System.Drawing.Size(117, 85)
        Me.btnAddUL.TabIndex = 41
        Me.btnAddUL.Text = "btnAddUL"
        '
        'chkSameObvPeriod
        '
        Me.chkSameObvPeriod.Location = New System.Drawing.Point(195, 213)
        Me.chkSameObvPeriod.Name = "chkSameObvPeriod"
        Me.chkSameObvPeriod.Properties.Caption = "chkSameObvPeriod"
        Me.chkSameObvPeriod.Size = New System.Drawing.Size(189, 21)
        Me.chkSameObvPeriod.TabIndex = 11
        '
        'lblStockCode
        '
        Me.lblStockCode.Location = New System.Drawing.Point(32, 45)
        Me.lblStockCode.Margin = New System.Windows.Forms.Padding(4)
        Me.lblStockCode.Name = "lblStockCode"
        Me.lblStockCode.Size = New System.Drawing.Size(73, 16)
        Me.lblStockCode.TabIndex = 57
        Me.lblStockCode.Text = "lblStockCode"
        '
        'cmbStockCode1
        '
        Me.cmbStockCode1.Location = New System.Drawing.Point(195, 42)
        Me.cmbStockCode1.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbStockCode1.Name = "cmbStockCode1"
        Me.cmbStockCode1.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbStockCode1.Properties.Appearance.Options.UseBackColor = True
        Me.cmbStockCode1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbStockCode1.Properties.DropDownRows = 8
        Me.cmbStockCode1.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbStockCode1.Properties.HotTrackItems = False
        Me.cmbStockCode1.Properties.NullText = ""
        Me.cmbStockCode1.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        Me.cmbStockCode1.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbStockCode1.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbStockCode1.Size = New System.Drawing.Size(184, 22)
        Me.cmbStockCode1.TabIndex = 1
        '
        'xtcUL
        '
        Me.xtcUL.ClosePageButtonShowMode = DevExpress.XtraTab.ClosePageButtonShowMode.InAllTabPageHeaders
        Me.xtcUL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.xtcUL.HeaderButtonsShowMode = DevExpress.XtraTab.TabButtonShowMode.Always
        Me.xtcUL.Location = New System.Drawing.Point(0, 250)
        Me.xtcUL.Name = "xtcUL"
        Me.xtcUL.SelectedTabPage = Me.xtpUL1
        Me.xtcUL.Size = New System.Drawing.Size(1306, 624)
        Me.xtcUL.TabIndex = 66
        Me.xtcUL.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.xtpCoupon, Me.xtpUL1})
        '
        'xtpUL1
        '
        Me.xtpUL1.Controls.Add(Me.gcObservationPeriod1)
        Me.xtpUL1.Controls.Add(Me.gcULDetails1)
        Me.xtpUL1.Name = "xtpUL1"
        Me.xtpUL1.ShowCloseButton = DevExpress.Utils.DefaultBoolean.[True]
        Me.xtpUL1.Size = New System.Drawing.Size(1304, 596)
        Me.xtpUL1.Text = "Underlying 1"
        '
        'xtpCoupon
        '
        Me.xtpCoupon.Controls.Add(Me.gcCPNObservationPeriod)
        Me.xtpCoupon.Controls.Add(Me.GroupControl3)
        Me.xtpCoupon.Name = "xtpCoupon"
        Me.xtpCoupon.Size = New System.Drawing.Size(1304, 596)
        Me.xtpCoupon.Text = "Coupon"
        '
        'gcCPNObservationPeriod
        '
        Me.gcCPNObservationPeriod.Controls.Add(Me.gcCpnEvtMngt)
        Me.gcCPNObservationPeriod.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcCPNObservationPeriod.Location = New System.Drawing.Point(0, 183)
        Me.gcCPNObservationPeriod.Name = "gcCPNObservationPeriod"
        Me.gcCPNObservationPeriod.Size = New System.Drawing.Size(1304, 413)
        Me.gcCPNObservationPeriod.TabIndex = 5
        Me.gcCPNObservationPeriod.Text = "Coupon Observation Period"
        '
        'gcCpnEvtMngt
        '
        Me.gcCpnEvtMngt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcCpnEvtMngt.Location = New System.Drawing.Point(2, 28)
        Me.gcCpnEvtMngt.MainView = Me.gvCpnEvtMngt
        Me.gcCpnEvtMngt.Name = "gcCpnEvtMngt"
        Me.gcCpnEvtMngt.Size = New System.Drawing.Size(1300, 383)
        Me.gcCpnEvtMngt.TabIndex = 19
        Me.gcCpnEvtMngt.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvCpnEvtMngt})
        '
        'gvCpnEvtMngt
        '
        Me.gvCpnEvtMngt.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccCpnPeriodNo, Me.gccCpnStartDate, Me.gccCpnEndDate, Me.gccCpnSettleDate, Me.gccCpnRate})
        Me.gvCpnEvtMngt.GridControl = Me.gcCpnEvtMngt
        Me.gvCpnEvtMngt.Name = "gvCpnEvtMngt"
        Me.gvCpnEvtMngt.OptionsCustomization.AllowSort = False
        Me.gvCpnEvtMngt.OptionsView.ColumnAutoWidth = False
        Me.gvCpnEvtMngt.OptionsView.ShowGroupPanel = False
        '
        'gccCpnPeriodNo
        '
        Me.gccCpnPeriodNo.Caption = "gccCpnPeriodNo"
        Me.gccCpnPeriodNo.FieldName = "PeriodNo"
        Me.gccCpnPeriodNo.MinWidth = 25
        Me.gccCpnPeriodNo.Name = "gccCpnPeriodNo"
        Me.gccCpnPeriodNo.OptionsColumn.AllowEdit = False
        Me.gccCpnPeriodNo.Visible = True
        Me.gccCpnPeriodNo.VisibleIndex = 0
        Me.gccCpnPeriodNo.Width = 94
        '
        'gccCpnStartDate
        '
        Me.gccCpnStartDate.Caption = "gccCpnStartDate"
        Me.gccCpnStartDate.FieldName = "StartDate"
        Me.gccCpnStartDate.MinWidth = 25
        Me.gccCpnStartDate.Name = "gccCpnStartDate"
        Me.gccCpnStartDate.Visible = True
        Me.gccCpnStartDate.VisibleIndex = 1
        Me.gccCpnStartDate.Width = 94
        '
        'gccCpnEndDate
        '
        Me.gccCpnEndDate.Caption = "gccCpnEndDate"
        Me.gccCpnEndDate.FieldName = "EndDate"
        Me.gccCpnEndDate.MinWidth = 25
        Me.gccCpnEndDate.Name = "gccCpnEndDate"
        Me.gccCpnEndDate.Visible = True
        Me.gccCpnEndDate.VisibleIndex = 2
        Me.gccCpnEndDate.Width = 94
        '
        'gccCpnSettleDate
        '
        Me.gccCpnSettleDate.Caption = "gccCpnSettleDate"
        Me.gccCpnSettleDate.FieldName = "SettlementDate"
        Me.gccCpnSettleDate.MinWidth = 25
        Me.gccCpnSettleDate.Name = "gccCpnSettleDate"
        Me.gccCpnSettleDate.Visible = True
        Me.gccCpnSettleDate.VisibleIndex = 3
        Me.gccCpnSettleDate.Width = 94
        '
        'gccCpnRate
        '
        Me.gccCpnRate.Caption = "gccCpnRate"
        Me.gccCpnRate.DisplayFormat.FormatString = "p4"
        Me.gccCpnRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccCpnRate.FieldName = "CouponRate"
        Me.gccCpnRate.MinWidth = 25
        Me.gccCpnRate.Name = "gccCpnRate"
        Me.gccCpnRate.Visible = True
        Me.gccCpnRate.VisibleIndex = 4
        Me.gccCpnRate.Width = 94
        '
        'GroupControl3
        '
        Me.GroupControl3.Controls.Add(Me.LabelControl3)
        Me.GroupControl3.Controls.Add(Me.txtDerSPFrequency)
        Me.GroupControl3.Controls.Add(Me.lblDerSPFrequency)
        Me.GroupControl3.Controls.Add(Me.cmbDerSPExcelBasis)
        Me.GroupControl3.Controls.Add(Me.lblDerSPExcelBasis)
        Me.GroupControl3.Controls.Add(Me.chkFixCouponRate1)
        Me.GroupControl3.Controls.Add(Me.txtCouponRate)
        Me.GroupControl3.Controls.Add(Me.lblCouponRate)
        Me.GroupControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl3.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(1304, 183)
        Me.GroupControl3.TabIndex = 4
        Me.GroupControl3.Text = "Coupon Details"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Italic)
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(187, 130)
        Me.LabelControl3.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(268, 16)
        Me.LabelControl3.TabIndex = 104
        Me.LabelControl3.Text = "* Set Frequency equals 0 if no coupon accrual"
        '
        'txtDerSPFrequency
        '
        Me.txtDerSPFrequency.EditValue = ""
        Me.txtDerSPFrequency.Location = New System.Drawing.Point(187, 100)
        Me.txtDerSPFrequency.Margin = New System.Windows.Forms.Padding(4)
        Me.txtDerSPFrequency.Name = "txtDerSPFrequency"
        Me.txtDerSPFrequency.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtDerSPFrequency.Properties.Appearance.Options.UseBackColor = True
        Me.txtDerSPFrequency.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtDerSPFrequency.Properties.MaskSettings.Set("mask", "n0")
        Me.txtDerSPFrequency.Properties.UseMaskAsDisplayFormat = True
        Me.txtDerSPFrequency.Size = New System.Drawing.Size(184, 22)
        Me.txtDerSPFrequency.TabIndex = 17
        '
        'lblDerSPFrequency
        '
        Me.lblDerSPFrequency.Location = New System.Drawing.Point(33, 103)
        Me.lblDerSPFrequency.Margin = New System.Windows.Forms.Padding(4)
        Me.lblDerSPFrequency.Name = "lblDerSPFrequency"
        Me.lblDerSPFrequency.Size = New System.Drawing.Size(107, 16)
        Me.lblDerSPFrequency.TabIndex = 103
        Me.lblDerSPFrequency.Text = "lblDerSPFrequency"
        '
        'cmbDerSPExcelBasis
        '
        Me.cmbDerSPExcelBasis.EditValue = ""
        Me.cmbDerSPExcelBasis.Location = New System.Drawing.Point(187, 73)
        Me.cmbDerSPExcelBasis.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbDerSPExcelBasis.Name = "cmbDerSPExcelBasis"
        Me.cmbDerSPExcelBasis.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbDerSPExcelBasis.Properties.Appearance.Options.UseBackColor = True
        Me.cmbDerSPExcelBasis.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.cmbDerSPExcelBasis.Properties.NullText = "0"
        Me.cmbDerSPExcelBasis.Size = New System.Drawing.Size(184, 22)
        Me.cmbDerSPExcelBasis.TabIndex = 16
        Me.cmbDerSPExcelBasis.Tag = ""
        '
        'lblDerSPExcelBasis
        '
        Me.lblDerSPExcelBasis.Location = New System.Drawing.Point(33, 76)
        Me.lblDerSPExcelBasis.Margin = New System.Windows.Forms.Padding(4)
        Me.lblDerSPExcelBasis.Name = "lblDerSPExcelBasis"
        Me.lblDerSPExcelBasis.Size = New System.Drawing.Size(106, 16)
        Me.lblDerSPExcelBasis.TabIndex = 102
        Me.lblDerSPExcelBasis.Text = "lblDerSPExcelBasis"
        '
        'txtCouponRate
        '
        Me.txtCouponRate.Location = New System.Drawing.Point(187, 43)
        Me.txtCouponRate.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCouponRate.Name = "txtCouponRate"
        Me.txtCouponRate.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtCouponRate.Properties.Appearance.Options.UseBackColor = True
        Me.txtCouponRate.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtCouponRate.Properties.MaskSettings.Set("mask", "p4")
        Me.txtCouponRate.Properties.UseMaskAsDisplayFormat = True
        Me.txtCouponRate.Size = New System.Drawing.Size(184, 22)
        Me.txtCouponRate.TabIndex = 15
        '
        'lblCouponRate
        '
        Me.lblCouponRate.Location = New System.Drawing.Point(33, 45)
        Me.lblCouponRate.Margin = New System.Windows.Forms.Padding(4)
        Me.lblCouponRate.Name = "lblCouponRate"
        Me.lblCouponRate.Size = New System.Drawing.Size(82, 16)
        Me.lblCouponRate.TabIndex = 98
        Me.lblCouponRate.Text = "lblCouponRate"
        '
        'FormDevEvtNUnderlyingSdf
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1306, 874)
        Me.Controls.Add(Me.xtcUL)
        Me.Controls.Add(Me.PanelControl3)
        Me.Name = "FormDevEvtNUnderlyingSdf"
        Me.Text = "FormDevEvtNUnderlyingSdf"
        CType(Me.gcULDetails1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcULDetails1.ResumeLayout(False)
        Me.gcULDetails1.PerformLayout()
        CType(Me.txtCallStrikePricePerc1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCallStrikePrice1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKOStepDownPerc1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.chkFixCallStrikePrice1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFixStrikePrice1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFixKOPrice1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFixKIPrice1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbULCode1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbKOObservation1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbKIObservation1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKIPrice1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKIPerc1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKOPrice1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKOPerc1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStrikePrice1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStrikePerc1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbULCurrency1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGearingRatio1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKORebatePerc1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.meULName1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCallableFlag1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtContractRndDec1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtContractMultiple1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtULSpotPrice1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtULOthCode1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbContractRoundOpt1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKOSettLag1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFixCouponRate1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcDevEvtMngt1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvDevEvtMngt1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEditPerc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcObservationPeriod1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcObservationPeriod1.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.gcSelectSecurity, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcSelectSecurity.ResumeLayout(False)
        Me.gcSelectSecurity.PerformLayout()
        CType(Me.meDerDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.meStockName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpIssueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpIssueDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMultiplier.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNoObsPeriod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpMaturityDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpMaturityDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCPCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpGuaranteedDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpGuaranteedDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDerType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCurrency.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSameObvPeriod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbStockCode1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xtcUL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xtcUL.ResumeLayout(False)
        Me.xtpUL1.ResumeLayout(False)
        Me.xtpCoupon.ResumeLayout(False)
        CType(Me.gcCPNObservationPeriod, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcCPNObservationPeriod.ResumeLayout(False)
        CType(Me.gcCpnEvtMngt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvCpnEvtMngt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.GroupControl3.PerformLayout()
        CType(Me.txtDerSPFrequency.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbDerSPExcelBasis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCouponRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
