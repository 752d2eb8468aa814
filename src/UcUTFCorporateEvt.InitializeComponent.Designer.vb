Imports DevExpress.XtraEditors
Imports FendarenControls

Partial Class UcUTFCorporateEvt
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcUTFCorporateEvt))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.XtraTabCorpEvt = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPageCorpEvtEntry = New DevExpress.XtraTab.XtraTabPage()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.PanelControlLeft = New DevExpress.XtraEditors.PanelControl()
        Me.GrpCorpEvtRatio = New DevExpress.XtraEditors.GroupControl()
        Me.lblTotalUnits = New DevExpress.XtraEditors.LabelControl()
        Me.lblNewHoldingWillBe = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.lblFor2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblBonusUnits = New DevExpress.XtraEditors.LabelControl()
        Me.lblYouWillGet = New DevExpress.XtraEditors.LabelControl()
        Me.lblFor = New DevExpress.XtraEditors.LabelControl()
        Me.txtRatio = New DevExpress.XtraEditors.TextEdit()
        Me.txtTotalUnit1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtOldUnit2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtNewBonusUnit1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtOldUnit = New DevExpress.XtraEditors.TextEdit()
        Me.RadioGroupRatio = New DevExpress.XtraEditors.RadioGroup()
        Me.GrpCorpEvtDetail = New DevExpress.XtraEditors.GroupControl()
        Me.CalcPrice = New DevExpress.XtraEditors.CalcEdit()
        Me.lblPrice = New DevExpress.XtraEditors.LabelControl()
        Me.cboHoldBasis = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblHoldingBasis = New DevExpress.XtraEditors.LabelControl()
        Me.dtSettleDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblSettleDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtAccDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblAccountingDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblStatus = New DevExpress.XtraEditors.LabelControl()
        Me.lblCurrentEntryMode = New DevExpress.XtraEditors.LabelControl()
        Me.BtnSwitch = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnAnn = New DevExpress.XtraEditors.SimpleButton()
        Me.CmbEvtDeclareID = New FendarenControls.FendarenLookUpEdit()
        Me.ChkNewEvt = New DevExpress.XtraEditors.CheckEdit()
        Me.lblTranDescription = New DevExpress.XtraEditors.LabelControl()
        Me.dtExDate = New DevExpress.XtraEditors.DateEdit()
        Me.dtDeclareDate = New DevExpress.XtraEditors.DateEdit()
        Me.txtTranDesc = New DevExpress.XtraEditors.TextEdit()
        Me.CmbTranCode = New FendarenControls.FendarenLookUpEdit()
        Me.txtStockName = New DevExpress.XtraEditors.TextEdit()
        Me.CmbStock = New FendarenControls.FendarenLookUpEdit()
        Me.lblExeTradeDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblDeclarationDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblTransactionCode = New DevExpress.XtraEditors.LabelControl()
        Me.lblStockName = New DevExpress.XtraEditors.LabelControl()
        Me.lblStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.lblEvtDeclareID = New DevExpress.XtraEditors.LabelControl()
        Me.GrpCorpEvtRounding = New DevExpress.XtraEditors.GroupControl()
        Me.MemoEditRemarks = New DevExpress.XtraEditors.MemoEdit()
        Me.cboRoundingDecPoint = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cboRoundingOpt = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblRemarks = New DevExpress.XtraEditors.LabelControl()
        Me.lblRoundingDecPoint = New DevExpress.XtraEditors.LabelControl()
        Me.lblRoundingOption = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControlButton = New DevExpress.XtraEditors.PanelControl()
        Me.BtnCorpNew = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnCorpSave = New DevExpress.XtraEditors.SimpleButton()
        Me.XtraTabPageCorpEvtPreview = New DevExpress.XtraTab.XtraTabPage()
        Me.GridControlCorp = New DevExpress.XtraGrid.GridControl()
        Me.BandedGridViewAfCorp = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.gbAfCorpEvt = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gcAfMasterID = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gcAfCorpFundCode = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gcAfCorpStockCode = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gcAfCorpTranUFV = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gcAfCorpTranCostSC = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gcAfCorpHolding = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gcAfCorpCostSC = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gcAfCorpCostFC = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gcAfCorpPrevUFV = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gcAfCorpPRevCostFC = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gcAfCorpPrevCostSC = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GridControlCurrent = New DevExpress.XtraGrid.GridControl()
        Me.BandedGridView1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.gbCurrHolding = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gvColFundCode = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColStockCode = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColUnitFaceValue = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColCostSC = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColCostFC = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.XtraTabCorpEvt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabCorpEvt.SuspendLayout()
        Me.XtraTabPageCorpEvtEntry.SuspendLayout()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel1.SuspendLayout()
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel2.SuspendLayout()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.PanelControlLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlLeft.SuspendLayout()
        CType(Me.GrpCorpEvtRatio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpCorpEvtRatio.SuspendLayout()
        CType(Me.txtRatio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalUnit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOldUnit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNewBonusUnit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOldUnit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadioGroupRatio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpCorpEvtDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpCorpEvtDetail.SuspendLayout()
        CType(Me.CalcPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboHoldBasis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtSettleDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtSettleDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtAccDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbEvtDeclareID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkNewEvt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtExDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtExDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDeclareDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDeclareDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTranDesc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbTranCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStockName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbStock.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpCorpEvtRounding, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpCorpEvtRounding.SuspendLayout()
        CType(Me.MemoEditRemarks.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboRoundingDecPoint.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboRoundingOpt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControlButton, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlButton.SuspendLayout()
        Me.XtraTabPageCorpEvtPreview.SuspendLayout()
        CType(Me.GridControlCorp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridViewAfCorp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControlCurrent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XtraTabCorpEvt
        '
        Me.XtraTabCorpEvt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabCorpEvt.Location = New System.Drawing.Point(0, 0)
        Me.XtraTabCorpEvt.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraTabCorpEvt.Name = "XtraTabCorpEvt"
        Me.XtraTabCorpEvt.SelectedTabPage = Me.XtraTabPageCorpEvtEntry
        Me.XtraTabCorpEvt.Size = New System.Drawing.Size(1300, 548)
        Me.XtraTabCorpEvt.TabIndex = 20
        Me.XtraTabCorpEvt.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPageCorpEvtEntry, Me.XtraTabPageCorpEvtPreview})
        '
        'XtraTabPageCorpEvtEntry
        '
        Me.XtraTabPageCorpEvtEntry.Controls.Add(Me.SplitContainerControl1)
        Me.XtraTabPageCorpEvtEntry.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraTabPageCorpEvtEntry.Name = "XtraTabPageCorpEvtEntry"
        Me.XtraTabPageCorpEvtEntry.Size = New System.Drawing.Size(1298, 520)
        Me.XtraTabPageCorpEvtEntry.Text = "XtraTabPageCorpEvtEntry"
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        '
        'SplitContainerControl1.Panel1
        '
        Me.SplitContainerControl1.Panel1.AutoScroll = True
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.PanelControlLeft)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.AutoScroll = True
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.GrpCorpEvtRounding)
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.PanelControlButton)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(1298, 520)
        Me.SplitContainerControl1.SplitterPosition = 825
        Me.SplitContainerControl1.TabIndex = 0
        Me.SplitContainerControl1.Text = "SplitContainerControl1"
        '
        'PanelControlLeft
        '
        Me.PanelControlLeft.Controls.Add(Me.GrpCorpEvtRatio)
        Me.PanelControlLeft.Controls.Add(Me.GrpCorpEvtDetail)
        Me.PanelControlLeft.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.PanelControlLeft.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControlLeft.Name = "PanelControlLeft"
        Me.PanelControlLeft.Size = New System.Drawing.Size(825, 520)
        Me.PanelControlLeft.TabIndex = 2
        '
        'GrpCorpEvtRatio
        '
        Me.GrpCorpEvtRatio.Controls.Add(Me.lblTotalUnits)
        Me.GrpCorpEvtRatio.Controls.Add(Me.lblNewHoldingWillBe)
        Me.GrpCorpEvtRatio.Controls.Add(Me.LabelControl22)
        Me.GrpCorpEvtRatio.Controls.Add(Me.lblFor2)
        Me.GrpCorpEvtRatio.Controls.Add(Me.lblBonusUnits)
        Me.GrpCorpEvtRatio.Controls.Add(Me.lblYouWillGet)
        Me.GrpCorpEvtRatio.Controls.Add(Me.lblFor)
        Me.GrpCorpEvtRatio.Controls.Add(Me.txtRatio)
        Me.GrpCorpEvtRatio.Controls.Add(Me.txtTotalUnit1)
        Me.GrpCorpEvtRatio.Controls.Add(Me.txtOldUnit2)
        Me.GrpCorpEvtRatio.Controls.Add(Me.txtNewBonusUnit1)
        Me.GrpCorpEvtRatio.Controls.Add(Me.txtOldUnit)
        Me.GrpCorpEvtRatio.Controls.Add(Me.RadioGroupRatio)
        Me.GrpCorpEvtRatio.Dock = System.Windows.Forms.DockStyle.Top
        Me.GrpCorpEvtRatio.Location = New System.Drawing.Point(2, 302)
        Me.GrpCorpEvtRatio.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GrpCorpEvtRatio.Name = "GrpCorpEvtRatio"
        Me.GrpCorpEvtRatio.Size = New System.Drawing.Size(821, 148)
        Me.GrpCorpEvtRatio.TabIndex = 76
        Me.GrpCorpEvtRatio.Text = "GrpCorpEvtRatio"
        '
        'lblTotalUnits
        '
        Me.lblTotalUnits.Location = New System.Drawing.Point(725, 77)
        Me.lblTotalUnits.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblTotalUnits.Name = "lblTotalUnits"
        Me.lblTotalUnits.Size = New System.Drawing.Size(70, 16)
        Me.lblTotalUnits.TabIndex = 74
        Me.lblTotalUnits.Text = "lblTotalUnits"
        '
        'lblNewHoldingWillBe
        '
        Me.lblNewHoldingWillBe.Location = New System.Drawing.Point(440, 76)
        Me.lblNewHoldingWillBe.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblNewHoldingWillBe.Name = "lblNewHoldingWillBe"
        Me.lblNewHoldingWillBe.Size = New System.Drawing.Size(115, 16)
        Me.lblNewHoldingWillBe.TabIndex = 73
        Me.lblNewHoldingWillBe.Text = "lblNewHoldingWillBe"
        '
        'LabelControl22
        '
        Me.LabelControl22.Location = New System.Drawing.Point(266, 107)
        Me.LabelControl22.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(29, 16)
        Me.LabelControl22.TabIndex = 72
        Me.LabelControl22.Text = "Ratio"
        '
        'lblFor2
        '
        Me.lblFor2.Location = New System.Drawing.Point(266, 76)
        Me.lblFor2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblFor2.Name = "lblFor2"
        Me.lblFor2.Size = New System.Drawing.Size(39, 16)
        Me.lblFor2.TabIndex = 67
        Me.lblFor2.Text = "lblFor2"
        '
        'lblBonusUnits
        '
        Me.lblBonusUnits.Location = New System.Drawing.Point(677, 41)
        Me.lblBonusUnits.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblBonusUnits.Name = "lblBonusUnits"
        Me.lblBonusUnits.Size = New System.Drawing.Size(75, 16)
        Me.lblBonusUnits.TabIndex = 66
        Me.lblBonusUnits.Text = "lblBonusUnits"
        '
        'lblYouWillGet
        '
        Me.lblYouWillGet.Location = New System.Drawing.Point(440, 44)
        Me.lblYouWillGet.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblYouWillGet.Name = "lblYouWillGet"
        Me.lblYouWillGet.Size = New System.Drawing.Size(74, 16)
        Me.lblYouWillGet.TabIndex = 65
        Me.lblYouWillGet.Text = "lblYouWillGet"
        '
        'lblFor
        '
        Me.lblFor.Location = New System.Drawing.Point(266, 48)
        Me.lblFor.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblFor.Name = "lblFor"
        Me.lblFor.Size = New System.Drawing.Size(32, 16)
        Me.lblFor.TabIndex = 9
        Me.lblFor.Text = "lblFor"
        '
        'txtRatio
        '
        Me.txtRatio.Location = New System.Drawing.Point(302, 103)
        Me.txtRatio.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtRatio.Name = "txtRatio"
        Me.txtRatio.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtRatio.Properties.Appearance.Options.UseBackColor = True
        Me.txtRatio.Properties.Mask.BeepOnError = True
        Me.txtRatio.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtRatio.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtRatio.Properties.MaskSettings.Set("mask", "f18")
        Me.txtRatio.Size = New System.Drawing.Size(133, 22)
        Me.txtRatio.TabIndex = 13
        '
        'txtTotalUnit1
        '
        Me.txtTotalUnit1.Location = New System.Drawing.Point(595, 71)
        Me.txtTotalUnit1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtTotalUnit1.Name = "txtTotalUnit1"
        Me.txtTotalUnit1.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtTotalUnit1.Properties.Appearance.Options.UseBackColor = True
        Me.txtTotalUnit1.Properties.Mask.BeepOnError = True
        Me.txtTotalUnit1.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtTotalUnit1.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtTotalUnit1.Properties.MaskSettings.Set("mask", "f12")
        Me.txtTotalUnit1.Size = New System.Drawing.Size(124, 22)
        Me.txtTotalUnit1.TabIndex = 12
        '
        'txtOldUnit2
        '
        Me.txtOldUnit2.Location = New System.Drawing.Point(302, 71)
        Me.txtOldUnit2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtOldUnit2.Name = "txtOldUnit2"
        Me.txtOldUnit2.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtOldUnit2.Properties.Appearance.Options.UseBackColor = True
        Me.txtOldUnit2.Properties.Mask.BeepOnError = True
        Me.txtOldUnit2.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtOldUnit2.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtOldUnit2.Properties.MaskSettings.Set("mask", "f12")
        Me.txtOldUnit2.Size = New System.Drawing.Size(133, 22)
        Me.txtOldUnit2.TabIndex = 11
        '
        'txtNewBonusUnit1
        '
        Me.txtNewBonusUnit1.Location = New System.Drawing.Point(537, 41)
        Me.txtNewBonusUnit1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtNewBonusUnit1.Name = "txtNewBonusUnit1"
        Me.txtNewBonusUnit1.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtNewBonusUnit1.Properties.Appearance.Options.UseBackColor = True
        Me.txtNewBonusUnit1.Properties.Mask.BeepOnError = True
        Me.txtNewBonusUnit1.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtNewBonusUnit1.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtNewBonusUnit1.Properties.MaskSettings.Set("mask", "f12")
        Me.txtNewBonusUnit1.Size = New System.Drawing.Size(134, 22)
        Me.txtNewBonusUnit1.TabIndex = 10
        '
        'txtOldUnit
        '
        Me.txtOldUnit.Location = New System.Drawing.Point(302, 39)
        Me.txtOldUnit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtOldUnit.Name = "txtOldUnit"
        Me.txtOldUnit.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtOldUnit.Properties.Appearance.Options.UseBackColor = True
        Me.txtOldUnit.Properties.Mask.BeepOnError = True
        Me.txtOldUnit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtOldUnit.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtOldUnit.Properties.MaskSettings.Set("mask", "f12")
        Me.txtOldUnit.Size = New System.Drawing.Size(133, 22)
        Me.txtOldUnit.TabIndex = 9
        '
        'RadioGroupRatio
        '
        Me.RadioGroupRatio.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RadioGroupRatio.Location = New System.Drawing.Point(32, 34)
        Me.RadioGroupRatio.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioGroupRatio.Name = "RadioGroupRatio"
        Me.RadioGroupRatio.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.RadioGroupRatio.Properties.Appearance.Options.UseBackColor = True
        Me.RadioGroupRatio.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RadioGroupRatio.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Old Unit/New Bonus Unit"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "(New Total Units - Old Units)/ Old Units"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "User Define Ratio")})
        Me.RadioGroupRatio.Size = New System.Drawing.Size(215, 105)
        Me.RadioGroupRatio.TabIndex = 2
        '
        'GrpCorpEvtDetail
        '
        Me.GrpCorpEvtDetail.Controls.Add(Me.CalcPrice)
        Me.GrpCorpEvtDetail.Controls.Add(Me.lblPrice)
        Me.GrpCorpEvtDetail.Controls.Add(Me.cboHoldBasis)
        Me.GrpCorpEvtDetail.Controls.Add(Me.lblHoldingBasis)
        Me.GrpCorpEvtDetail.Controls.Add(Me.dtSettleDate)
        Me.GrpCorpEvtDetail.Controls.Add(Me.LblSettleDate)
        Me.GrpCorpEvtDetail.Controls.Add(Me.dtAccDate)
        Me.GrpCorpEvtDetail.Controls.Add(Me.lblAccountingDate)
        Me.GrpCorpEvtDetail.Controls.Add(Me.lblStatus)
        Me.GrpCorpEvtDetail.Controls.Add(Me.lblCurrentEntryMode)
        Me.GrpCorpEvtDetail.Controls.Add(Me.BtnSwitch)
        Me.GrpCorpEvtDetail.Controls.Add(Me.BtnAnn)
        Me.GrpCorpEvtDetail.Controls.Add(Me.CmbEvtDeclareID)
        Me.GrpCorpEvtDetail.Controls.Add(Me.ChkNewEvt)
        Me.GrpCorpEvtDetail.Controls.Add(Me.lblTranDescription)
        Me.GrpCorpEvtDetail.Controls.Add(Me.dtExDate)
        Me.GrpCorpEvtDetail.Controls.Add(Me.dtDeclareDate)
        Me.GrpCorpEvtDetail.Controls.Add(Me.txtTranDesc)
        Me.GrpCorpEvtDetail.Controls.Add(Me.CmbTranCode)
        Me.GrpCorpEvtDetail.Controls.Add(Me.txtStockName)
        Me.GrpCorpEvtDetail.Controls.Add(Me.CmbStock)
        Me.GrpCorpEvtDetail.Controls.Add(Me.lblExeTradeDate)
        Me.GrpCorpEvtDetail.Controls.Add(Me.lblDeclarationDate)
        Me.GrpCorpEvtDetail.Controls.Add(Me.lblTransactionCode)
        Me.GrpCorpEvtDetail.Controls.Add(Me.lblStockName)
        Me.GrpCorpEvtDetail.Controls.Add(Me.lblStockCode)
        Me.GrpCorpEvtDetail.Controls.Add(Me.lblEvtDeclareID)
        Me.GrpCorpEvtDetail.Dock = System.Windows.Forms.DockStyle.Top
        Me.GrpCorpEvtDetail.Location = New System.Drawing.Point(2, 2)
        Me.GrpCorpEvtDetail.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GrpCorpEvtDetail.Name = "GrpCorpEvtDetail"
        Me.GrpCorpEvtDetail.Size = New System.Drawing.Size(821, 300)
        Me.GrpCorpEvtDetail.TabIndex = 0
        Me.GrpCorpEvtDetail.Text = "GrpCorpEvtDetail"
        '
        'CalcPrice
        '
        Me.CalcPrice.EnterMoveNextControl = True
        Me.CalcPrice.Location = New System.Drawing.Point(516, 216)
        Me.CalcPrice.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CalcPrice.Name = "CalcPrice"
        Me.CalcPrice.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcPrice.Properties.Appearance.Options.UseBackColor = True
        Me.CalcPrice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcPrice.Properties.MaskSettings.Set("mask", "f8")
        Me.CalcPrice.Properties.MaxLength = 20
        Me.CalcPrice.Properties.Precision = 8
        Me.CalcPrice.Size = New System.Drawing.Size(152, 22)
        Me.CalcPrice.TabIndex = 32
        '
        'lblPrice
        '
        Me.lblPrice.Location = New System.Drawing.Point(392, 219)
        Me.lblPrice.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblPrice.Name = "lblPrice"
        Me.lblPrice.Size = New System.Drawing.Size(41, 16)
        Me.lblPrice.TabIndex = 31
        Me.lblPrice.Text = "lblPrice"
        '
        'cboHoldBasis
        '
        Me.cboHoldBasis.EditValue = "T-1 Holding"
        Me.cboHoldBasis.Location = New System.Drawing.Point(516, 182)
        Me.cboHoldBasis.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cboHoldBasis.Name = "cboHoldBasis"
        Me.cboHoldBasis.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cboHoldBasis.Properties.Appearance.Options.UseBackColor = True
        Me.cboHoldBasis.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboHoldBasis.Properties.Items.AddRange(New Object() {"T-1 Holding", "T Holding"})
        Me.cboHoldBasis.Size = New System.Drawing.Size(153, 22)
        Me.cboHoldBasis.TabIndex = 9
        '
        'lblHoldingBasis
        '
        Me.lblHoldingBasis.Location = New System.Drawing.Point(392, 184)
        Me.lblHoldingBasis.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblHoldingBasis.Name = "lblHoldingBasis"
        Me.lblHoldingBasis.Size = New System.Drawing.Size(84, 16)
        Me.lblHoldingBasis.TabIndex = 17
        Me.lblHoldingBasis.Text = "lblHoldingBasis"
        '
        'dtSettleDate
        '
        Me.dtSettleDate.EditValue = Nothing
        Me.dtSettleDate.Location = New System.Drawing.Point(516, 150)
        Me.dtSettleDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtSettleDate.Name = "dtSettleDate"
        Me.dtSettleDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtSettleDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtSettleDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtSettleDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtSettleDate.Properties.EditFormat.FormatString = "dd-MMM-yyyy"
        Me.dtSettleDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtSettleDate.Size = New System.Drawing.Size(153, 22)
        Me.dtSettleDate.TabIndex = 7
        '
        'LblSettleDate
        '
        Me.LblSettleDate.Location = New System.Drawing.Point(392, 153)
        Me.LblSettleDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblSettleDate.Name = "LblSettleDate"
        Me.LblSettleDate.Size = New System.Drawing.Size(75, 16)
        Me.LblSettleDate.TabIndex = 9
        Me.LblSettleDate.Text = "LblSettleDate"
        '
        'dtAccDate
        '
        Me.dtAccDate.EditValue = Nothing
        Me.dtAccDate.Location = New System.Drawing.Point(197, 150)
        Me.dtAccDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtAccDate.Name = "dtAccDate"
        Me.dtAccDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtAccDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtAccDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtAccDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtAccDate.Properties.EditFormat.FormatString = "dd-MMM-yyyy"
        Me.dtAccDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtAccDate.Size = New System.Drawing.Size(153, 22)
        Me.dtAccDate.TabIndex = 6
        '
        'lblAccountingDate
        '
        Me.lblAccountingDate.Location = New System.Drawing.Point(68, 153)
        Me.lblAccountingDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblAccountingDate.Name = "lblAccountingDate"
        Me.lblAccountingDate.Size = New System.Drawing.Size(101, 16)
        Me.lblAccountingDate.TabIndex = 9
        Me.lblAccountingDate.Text = "lblAccountingDate"
        '
        'lblStatus
        '
        Me.lblStatus.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.lblStatus.Location = New System.Drawing.Point(517, 38)
        Me.lblStatus.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(53, 20)
        Me.lblStatus.TabIndex = 30
        Me.lblStatus.Text = "lblStatus"
        '
        'lblCurrentEntryMode
        '
        Me.lblCurrentEntryMode.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrentEntryMode.Appearance.Options.UseFont = True
        Me.lblCurrentEntryMode.Location = New System.Drawing.Point(370, 41)
        Me.lblCurrentEntryMode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblCurrentEntryMode.Name = "lblCurrentEntryMode"
        Me.lblCurrentEntryMode.Size = New System.Drawing.Size(145, 17)
        Me.lblCurrentEntryMode.TabIndex = 1
        Me.lblCurrentEntryMode.Text = "lblCurrentEntryMode"
        '
        'BtnSwitch
        '
        Me.BtnSwitch.ImageOptions.Image = CType(resources.GetObject("BtnSwitch.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnSwitch.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.BtnSwitch.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnSwitch.Location = New System.Drawing.Point(197, 30)
        Me.BtnSwitch.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnSwitch.Name = "BtnSwitch"
        Me.BtnSwitch.Size = New System.Drawing.Size(153, 34)
        Me.BtnSwitch.TabIndex = 0
        Me.BtnSwitch.Text = "BtnSwitch"
        '
        'BtnAnn
        '
        Me.BtnAnn.ImageOptions.Image = CType(resources.GetObject("BtnAnn.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnAnn.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.BtnAnn.Location = New System.Drawing.Point(516, 75)
        Me.BtnAnn.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnAnn.Name = "BtnAnn"
        Me.BtnAnn.Size = New System.Drawing.Size(153, 36)
        Me.BtnAnn.TabIndex = 3
        Me.BtnAnn.Text = "BtnAnn"
        '
        'CmbEvtDeclareID
        '
        Me.CmbEvtDeclareID.Location = New System.Drawing.Point(197, 86)
        Me.CmbEvtDeclareID.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbEvtDeclareID.Name = "CmbEvtDeclareID"
        Me.CmbEvtDeclareID.Properties.Appearance.BackColor = System.Drawing.Color.PeachPuff
        Me.CmbEvtDeclareID.Properties.Appearance.Options.UseBackColor = True
        Me.CmbEvtDeclareID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbEvtDeclareID.Properties.DropDownRows = 8
        Me.CmbEvtDeclareID.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbEvtDeclareID.Properties.HotTrackItems = False
        Me.CmbEvtDeclareID.Properties.NullText = ""
        Me.CmbEvtDeclareID.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbEvtDeclareID.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbEvtDeclareID.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbEvtDeclareID.Size = New System.Drawing.Size(153, 22)
        Me.CmbEvtDeclareID.TabIndex = 2
        '
        'ChkNewEvt
        '
        Me.ChkNewEvt.Location = New System.Drawing.Point(392, 85)
        Me.ChkNewEvt.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ChkNewEvt.Name = "ChkNewEvt"
        Me.ChkNewEvt.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ChkNewEvt.Properties.Appearance.Options.UseBackColor = True
        Me.ChkNewEvt.Properties.Caption = "ChkNewEvt"
        Me.ChkNewEvt.Size = New System.Drawing.Size(103, 21)
        Me.ChkNewEvt.TabIndex = 1
        '
        'lblTranDescription
        '
        Me.lblTranDescription.Location = New System.Drawing.Point(68, 251)
        Me.lblTranDescription.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblTranDescription.Name = "lblTranDescription"
        Me.lblTranDescription.Size = New System.Drawing.Size(103, 16)
        Me.lblTranDescription.TabIndex = 15
        Me.lblTranDescription.Text = "lblTranDescription"
        '
        'dtExDate
        '
        Me.dtExDate.EditValue = Nothing
        Me.dtExDate.Location = New System.Drawing.Point(197, 118)
        Me.dtExDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtExDate.Name = "dtExDate"
        Me.dtExDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtExDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtExDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtExDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtExDate.Properties.EditFormat.FormatString = "dd-MMM-yyyy"
        Me.dtExDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtExDate.Size = New System.Drawing.Size(153, 22)
        ToolTipTitleItem1.Text = "Execution Date"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Execution Date. Date where this corporate annocement will affect on the position"
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Example Systems Ltd"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.dtExDate.SuperTip = SuperToolTip1
        Me.dtExDate.TabIndex = 4
        '
        'dtDeclareDate
        '
        Me.dtDeclareDate.EditValue = Nothing
        Me.dtDeclareDate.Location = New System.Drawing.Point(516, 118)
        Me.dtDeclareDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtDeclareDate.Name = "dtDeclareDate"
        Me.dtDeclareDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtDeclareDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtDeclareDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtDeclareDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtDeclareDate.Properties.EditFormat.FormatString = "dd-MMM-yyyy"
        Me.dtDeclareDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtDeclareDate.Size = New System.Drawing.Size(153, 22)
        Me.dtDeclareDate.TabIndex = 5
        '
        'txtTranDesc
        '
        Me.txtTranDesc.Location = New System.Drawing.Point(197, 246)
        Me.txtTranDesc.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtTranDesc.Name = "txtTranDesc"
        Me.txtTranDesc.Properties.ReadOnly = True
        Me.txtTranDesc.Size = New System.Drawing.Size(153, 22)
        Me.txtTranDesc.TabIndex = 13
        Me.txtTranDesc.TabStop = False
        '
        'CmbTranCode
        '
        Me.CmbTranCode.Location = New System.Drawing.Point(197, 216)
        Me.CmbTranCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbTranCode.Name = "CmbTranCode"
        Me.CmbTranCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbTranCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbTranCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbTranCode.Properties.DropDownRows = 8
        Me.CmbTranCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbTranCode.Properties.HotTrackItems = False
        Me.CmbTranCode.Properties.NullText = ""
        Me.CmbTranCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbTranCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbTranCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbTranCode.Size = New System.Drawing.Size(153, 22)
        Me.CmbTranCode.TabIndex = 12
        '
        'txtStockName
        '
        Me.txtStockName.Location = New System.Drawing.Point(516, 248)
        Me.txtStockName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtStockName.Name = "txtStockName"
        Me.txtStockName.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.txtStockName.Properties.Appearance.Options.UseBackColor = True
        Me.txtStockName.Properties.ReadOnly = True
        Me.txtStockName.Size = New System.Drawing.Size(153, 22)
        ToolTipTitleItem3.Text = "Stock Name"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Short Name for the Security"
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = "Example Systems Ltd"
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip2.Items.Add(ToolTipTitleItem4)
        Me.txtStockName.SuperTip = SuperToolTip2
        Me.txtStockName.TabIndex = 11
        Me.txtStockName.TabStop = False
        '
        'CmbStock
        '
        Me.CmbStock.Location = New System.Drawing.Point(197, 184)
        Me.CmbStock.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbStock.Name = "CmbStock"
        Me.CmbStock.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbStock.Properties.Appearance.Options.UseBackColor = True
        Me.CmbStock.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbStock.Properties.DropDownRows = 8
        Me.CmbStock.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbStock.Properties.HotTrackItems = False
        Me.CmbStock.Properties.NullText = ""
        Me.CmbStock.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbStock.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbStock.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbStock.Size = New System.Drawing.Size(153, 22)
        ToolTipTitleItem5.Text = "Stock Code"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Security Code / Main or Mother Security Code which the corporate event will act " &
    "on."
        ToolTipTitleItem6.LeftIndent = 6
        ToolTipTitleItem6.Text = "Example Systems Ltd"
        SuperToolTip3.Items.Add(ToolTipTitleItem5)
        SuperToolTip3.Items.Add(ToolTipItem3)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip3.Items.Add(ToolTipTitleItem6)
        Me.CmbStock.SuperTip = SuperToolTip3
        Me.CmbStock.TabIndex = 10
        '
        'lblExeTradeDate
        '
        Me.lblExeTradeDate.Location = New System.Drawing.Point(68, 121)
        Me.lblExeTradeDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblExeTradeDate.Name = "lblExeTradeDate"
        Me.lblExeTradeDate.Size = New System.Drawing.Size(93, 16)
        Me.lblExeTradeDate.TabIndex = 8
        Me.lblExeTradeDate.Text = "lblExeTradeDate"
        '
        'lblDeclarationDate
        '
        Me.lblDeclarationDate.Location = New System.Drawing.Point(392, 121)
        Me.lblDeclarationDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblDeclarationDate.Name = "lblDeclarationDate"
        Me.lblDeclarationDate.Size = New System.Drawing.Size(103, 16)
        Me.lblDeclarationDate.TabIndex = 7
        Me.lblDeclarationDate.Text = "lblDeclarationDate"
        '
        'lblTransactionCode
        '
        Me.lblTransactionCode.Location = New System.Drawing.Point(68, 219)
        Me.lblTransactionCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblTransactionCode.Name = "lblTransactionCode"
        Me.lblTransactionCode.Size = New System.Drawing.Size(109, 16)
        Me.lblTransactionCode.TabIndex = 6
        Me.lblTransactionCode.Text = "lblTransactionCode"
        '
        'lblStockName
        '
        Me.lblStockName.Location = New System.Drawing.Point(392, 249)
        Me.lblStockName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblStockName.Name = "lblStockName"
        Me.lblStockName.Size = New System.Drawing.Size(77, 16)
        Me.lblStockName.TabIndex = 5
        Me.lblStockName.Text = "lblStockName"
        '
        'lblStockCode
        '
        Me.lblStockCode.Location = New System.Drawing.Point(68, 187)
        Me.lblStockCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblStockCode.Name = "lblStockCode"
        Me.lblStockCode.Size = New System.Drawing.Size(73, 16)
        Me.lblStockCode.TabIndex = 4
        Me.lblStockCode.Text = "lblStockCode"
        '
        'lblEvtDeclareID
        '
        Me.lblEvtDeclareID.Location = New System.Drawing.Point(68, 89)
        Me.lblEvtDeclareID.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblEvtDeclareID.Name = "lblEvtDeclareID"
        Me.lblEvtDeclareID.Size = New System.Drawing.Size(85, 16)
        Me.lblEvtDeclareID.TabIndex = 1
        Me.lblEvtDeclareID.Text = "lblEvtDeclareID"
        '
        'GrpCorpEvtRounding
        '
        Me.GrpCorpEvtRounding.Controls.Add(Me.MemoEditRemarks)
        Me.GrpCorpEvtRounding.Controls.Add(Me.cboRoundingDecPoint)
        Me.GrpCorpEvtRounding.Controls.Add(Me.cboRoundingOpt)
        Me.GrpCorpEvtRounding.Controls.Add(Me.lblRemarks)
        Me.GrpCorpEvtRounding.Controls.Add(Me.lblRoundingDecPoint)
        Me.GrpCorpEvtRounding.Controls.Add(Me.lblRoundingOption)
        Me.GrpCorpEvtRounding.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpCorpEvtRounding.Location = New System.Drawing.Point(0, 0)
        Me.GrpCorpEvtRounding.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GrpCorpEvtRounding.Name = "GrpCorpEvtRounding"
        Me.GrpCorpEvtRounding.Size = New System.Drawing.Size(461, 446)
        Me.GrpCorpEvtRounding.TabIndex = 80
        Me.GrpCorpEvtRounding.Text = "GrpCorpEvtRounding"
        '
        'MemoEditRemarks
        '
        Me.MemoEditRemarks.Location = New System.Drawing.Point(197, 110)
        Me.MemoEditRemarks.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MemoEditRemarks.Name = "MemoEditRemarks"
        Me.MemoEditRemarks.Size = New System.Drawing.Size(204, 68)
        Me.MemoEditRemarks.TabIndex = 26
        '
        'cboRoundingDecPoint
        '
        Me.cboRoundingDecPoint.EditValue = ""
        Me.cboRoundingDecPoint.Location = New System.Drawing.Point(197, 78)
        Me.cboRoundingDecPoint.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cboRoundingDecPoint.Name = "cboRoundingDecPoint"
        Me.cboRoundingDecPoint.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cboRoundingDecPoint.Properties.Appearance.Options.UseBackColor = True
        Me.cboRoundingDecPoint.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboRoundingDecPoint.Properties.Items.AddRange(New Object() {" 1", " 0.1", " 0.01", "100"})
        Me.cboRoundingDecPoint.Size = New System.Drawing.Size(128, 22)
        Me.cboRoundingDecPoint.TabIndex = 25
        '
        'cboRoundingOpt
        '
        Me.cboRoundingOpt.EditValue = ""
        Me.cboRoundingOpt.Location = New System.Drawing.Point(197, 46)
        Me.cboRoundingOpt.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cboRoundingOpt.Name = "cboRoundingOpt"
        Me.cboRoundingOpt.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cboRoundingOpt.Properties.Appearance.Options.UseBackColor = True
        Me.cboRoundingOpt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboRoundingOpt.Properties.Items.AddRange(New Object() {"Round To Nearest", "Round Down", "Round Up"})
        Me.cboRoundingOpt.Size = New System.Drawing.Size(128, 22)
        Me.cboRoundingOpt.TabIndex = 24
        '
        'lblRemarks
        '
        Me.lblRemarks.Location = New System.Drawing.Point(33, 112)
        Me.lblRemarks.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblRemarks.Name = "lblRemarks"
        Me.lblRemarks.Size = New System.Drawing.Size(63, 16)
        Me.lblRemarks.TabIndex = 76
        Me.lblRemarks.Text = "lblRemarks"
        '
        'lblRoundingDecPoint
        '
        Me.lblRoundingDecPoint.Location = New System.Drawing.Point(33, 81)
        Me.lblRoundingDecPoint.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblRoundingDecPoint.Name = "lblRoundingDecPoint"
        Me.lblRoundingDecPoint.Size = New System.Drawing.Size(115, 16)
        Me.lblRoundingDecPoint.TabIndex = 75
        Me.lblRoundingDecPoint.Text = "lblRoundingDecPoint"
        '
        'lblRoundingOption
        '
        Me.lblRoundingOption.Location = New System.Drawing.Point(33, 49)
        Me.lblRoundingOption.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblRoundingOption.Name = "lblRoundingOption"
        Me.lblRoundingOption.Size = New System.Drawing.Size(103, 16)
        Me.lblRoundingOption.TabIndex = 74
        Me.lblRoundingOption.Text = "lblRoundingOption"
        '
        'PanelControlButton
        '
        Me.PanelControlButton.Controls.Add(Me.BtnCorpNew)
        Me.PanelControlButton.Controls.Add(Me.BtnCorpSave)
        Me.PanelControlButton.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControlButton.Location = New System.Drawing.Point(0, 446)
        Me.PanelControlButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControlButton.Name = "PanelControlButton"
        Me.PanelControlButton.Size = New System.Drawing.Size(461, 74)
        Me.PanelControlButton.TabIndex = 79
        '
        'BtnCorpNew
        '
        Me.BtnCorpNew.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnCorpNew.ImageOptions.Image = CType(resources.GetObject("BtnCorpNew.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnCorpNew.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnCorpNew.Location = New System.Drawing.Point(255, 2)
        Me.BtnCorpNew.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnCorpNew.Name = "BtnCorpNew"
        Me.BtnCorpNew.Size = New System.Drawing.Size(102, 70)
        Me.BtnCorpNew.TabIndex = 26
        Me.BtnCorpNew.Text = "BtnCorpNew"
        '
        'BtnCorpSave
        '
        Me.BtnCorpSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnCorpSave.ImageOptions.Image = CType(resources.GetObject("BtnCorpSave.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnCorpSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnCorpSave.Location = New System.Drawing.Point(357, 2)
        Me.BtnCorpSave.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnCorpSave.Name = "BtnCorpSave"
        Me.BtnCorpSave.Size = New System.Drawing.Size(102, 70)
        Me.BtnCorpSave.TabIndex = 27
        Me.BtnCorpSave.Text = "btnCorpSave"
        '
        'XtraTabPageCorpEvtPreview
        '
        Me.XtraTabPageCorpEvtPreview.Controls.Add(Me.GridControlCorp)
        Me.XtraTabPageCorpEvtPreview.Controls.Add(Me.GridControlCurrent)
        Me.XtraTabPageCorpEvtPreview.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraTabPageCorpEvtPreview.Name = "XtraTabPageCorpEvtPreview"
        Me.XtraTabPageCorpEvtPreview.Size = New System.Drawing.Size(1298, 520)
        Me.XtraTabPageCorpEvtPreview.Text = "XtraTabPageCorpEvtPreview"
        '
        'GridControlCorp
        '
        Me.GridControlCorp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControlCorp.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControlCorp.Location = New System.Drawing.Point(0, 277)
        Me.GridControlCorp.MainView = Me.BandedGridViewAfCorp
        Me.GridControlCorp.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControlCorp.Name = "GridControlCorp"
        Me.GridControlCorp.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1})
        Me.GridControlCorp.Size = New System.Drawing.Size(1298, 243)
        Me.GridControlCorp.TabIndex = 31
        Me.GridControlCorp.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BandedGridViewAfCorp})
        '
        'BandedGridViewAfCorp
        '
        Me.BandedGridViewAfCorp.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.gbAfCorpEvt})
        Me.BandedGridViewAfCorp.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.gcAfMasterID, Me.gcAfCorpFundCode, Me.gcAfCorpStockCode, Me.gcAfCorpTranUFV, Me.gcAfCorpHolding, Me.gcAfCorpTranCostSC, Me.gcAfCorpCostSC, Me.gcAfCorpCostFC, Me.gcAfCorpPrevUFV, Me.gcAfCorpPrevCostSC, Me.gcAfCorpPRevCostFC})
        Me.BandedGridViewAfCorp.GridControl = Me.GridControlCorp
        Me.BandedGridViewAfCorp.Name = "BandedGridViewAfCorp"
        Me.BandedGridViewAfCorp.OptionsView.ShowFooter = True
        Me.BandedGridViewAfCorp.OptionsView.ShowGroupPanel = False
        '
        'gbAfCorpEvt
        '
        Me.gbAfCorpEvt.Caption = "gbAfCorpEvt"
        Me.gbAfCorpEvt.Columns.Add(Me.gcAfMasterID)
        Me.gbAfCorpEvt.Columns.Add(Me.gcAfCorpFundCode)
        Me.gbAfCorpEvt.Columns.Add(Me.gcAfCorpStockCode)
        Me.gbAfCorpEvt.Columns.Add(Me.gcAfCorpTranUFV)
        Me.gbAfCorpEvt.Columns.Add(Me.gcAfCorpTranCostSC)
        Me.gbAfCorpEvt.Columns.Add(Me.gcAfCorpHolding)
        Me.gbAfCorpEvt.Columns.Add(Me.gcAfCorpCostSC)
        Me.gbAfCorpEvt.Columns.Add(Me.gcAfCorpCostFC)
        Me.gbAfCorpEvt.Columns.Add(Me.gcAfCorpPrevUFV)
        Me.gbAfCorpEvt.Columns.Add(Me.gcAfCorpPRevCostFC)
        Me.gbAfCorpEvt.Columns.Add(Me.gcAfCorpPrevCostSC)
        Me.gbAfCorpEvt.Name = "gbAfCorpEvt"
        Me.gbAfCorpEvt.VisibleIndex = 0
        Me.gbAfCorpEvt.Width = 1268
        '
        'gcAfMasterID
        '
        Me.gcAfMasterID.Caption = "gcAfMasterID"
        Me.gcAfMasterID.FieldName = "qMasterID"
        Me.gcAfMasterID.MinWidth = 25
        Me.gcAfMasterID.Name = "gcAfMasterID"
        Me.gcAfMasterID.Visible = True
        Me.gcAfMasterID.Width = 281
        '
        'gcAfCorpFundCode
        '
        Me.gcAfCorpFundCode.AppearanceCell.BackColor = System.Drawing.Color.White
        Me.gcAfCorpFundCode.AppearanceCell.Options.UseBackColor = True
        Me.gcAfCorpFundCode.Caption = "gcAfCorpFundCode"
        Me.gcAfCorpFundCode.FieldName = "qFundCode"
        Me.gcAfCorpFundCode.ImageOptions.Image = CType(resources.GetObject("gcAfCorpFundCode.ImageOptions.Image"), System.Drawing.Image)
        Me.gcAfCorpFundCode.MinWidth = 17
        Me.gcAfCorpFundCode.Name = "gcAfCorpFundCode"
        Me.gcAfCorpFundCode.Visible = True
        Me.gcAfCorpFundCode.Width = 236
        '
        'gcAfCorpStockCode
        '
        Me.gcAfCorpStockCode.Caption = "gcAfCorpStockCode"
        Me.gcAfCorpStockCode.FieldName = "qStockCode"
        Me.gcAfCorpStockCode.MinWidth = 17
        Me.gcAfCorpStockCode.Name = "gcAfCorpStockCode"
        Me.gcAfCorpStockCode.Visible = True
        Me.gcAfCorpStockCode.Width = 208
        '
        'gcAfCorpTranUFV
        '
        Me.gcAfCorpTranUFV.Caption = "gcAfCorpTranUFV"
        Me.gcAfCorpTranUFV.DisplayFormat.FormatString = "n"
        Me.gcAfCorpTranUFV.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcAfCorpTranUFV.FieldName = "TranUFV"
        Me.gcAfCorpTranUFV.MinWidth = 17
        Me.gcAfCorpTranUFV.Name = "gcAfCorpTranUFV"
        Me.gcAfCorpTranUFV.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gcAfCorpTranUFV.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TranUFV", "SUM={0:n2}")})
        Me.gcAfCorpTranUFV.Visible = True
        Me.gcAfCorpTranUFV.Width = 178
        '
        'gcAfCorpTranCostSC
        '
        Me.gcAfCorpTranCostSC.Caption = "gcAfCorpTranCostSC"
        Me.gcAfCorpTranCostSC.DisplayFormat.FormatString = "n"
        Me.gcAfCorpTranCostSC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcAfCorpTranCostSC.FieldName = "TranCostSC"
        Me.gcAfCorpTranCostSC.MinWidth = 17
        Me.gcAfCorpTranCostSC.Name = "gcAfCorpTranCostSC"
        Me.gcAfCorpTranCostSC.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gcAfCorpTranCostSC.Width = 66
        '
        'gcAfCorpHolding
        '
        Me.gcAfCorpHolding.Caption = "gcAfCorpHolding"
        Me.gcAfCorpHolding.DisplayFormat.FormatString = "n"
        Me.gcAfCorpHolding.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcAfCorpHolding.FieldName = "Holding"
        Me.gcAfCorpHolding.MinWidth = 17
        Me.gcAfCorpHolding.Name = "gcAfCorpHolding"
        Me.gcAfCorpHolding.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gcAfCorpHolding.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Holding", "SUM={0:n2}")})
        Me.gcAfCorpHolding.Visible = True
        Me.gcAfCorpHolding.Width = 178
        '
        'gcAfCorpCostSC
        '
        Me.gcAfCorpCostSC.Caption = "gcAfCorpCostSC"
        Me.gcAfCorpCostSC.DisplayFormat.FormatString = "n"
        Me.gcAfCorpCostSC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcAfCorpCostSC.FieldName = "CostSC"
        Me.gcAfCorpCostSC.MinWidth = 17
        Me.gcAfCorpCostSC.Name = "gcAfCorpCostSC"
        Me.gcAfCorpCostSC.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gcAfCorpCostSC.Width = 66
        '
        'gcAfCorpCostFC
        '
        Me.gcAfCorpCostFC.Caption = "gcAfCorpCostFC"
        Me.gcAfCorpCostFC.DisplayFormat.FormatString = "n"
        Me.gcAfCorpCostFC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcAfCorpCostFC.FieldName = "CostFC"
        Me.gcAfCorpCostFC.MinWidth = 17
        Me.gcAfCorpCostFC.Name = "gcAfCorpCostFC"
        Me.gcAfCorpCostFC.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gcAfCorpCostFC.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "CostFC", "SUM={0:n2}")})
        Me.gcAfCorpCostFC.Width = 66
        '
        'gcAfCorpPrevUFV
        '
        Me.gcAfCorpPrevUFV.Caption = "gcAfCorpPrevUFV"
        Me.gcAfCorpPrevUFV.DisplayFormat.FormatString = "n"
        Me.gcAfCorpPrevUFV.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcAfCorpPrevUFV.FieldName = "PrevUFV"
        Me.gcAfCorpPrevUFV.MinWidth = 17
        Me.gcAfCorpPrevUFV.Name = "gcAfCorpPrevUFV"
        Me.gcAfCorpPrevUFV.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "PrevUFV", "SUM={0:n2}")})
        Me.gcAfCorpPrevUFV.Visible = True
        Me.gcAfCorpPrevUFV.Width = 187
        '
        'gcAfCorpPRevCostFC
        '
        Me.gcAfCorpPRevCostFC.Caption = "gcAfCorpPRevCostFC"
        Me.gcAfCorpPRevCostFC.DisplayFormat.FormatString = "n"
        Me.gcAfCorpPRevCostFC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcAfCorpPRevCostFC.FieldName = "PrevCostFC"
        Me.gcAfCorpPRevCostFC.MinWidth = 17
        Me.gcAfCorpPRevCostFC.Name = "gcAfCorpPRevCostFC"
        Me.gcAfCorpPRevCostFC.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "PrevCostFC", "SUM={0:n2}")})
        Me.gcAfCorpPRevCostFC.Width = 66
        '
        'gcAfCorpPrevCostSC
        '
        Me.gcAfCorpPrevCostSC.Caption = "gcAfCorpPrevCostSC"
        Me.gcAfCorpPrevCostSC.DisplayFormat.FormatString = "n"
        Me.gcAfCorpPrevCostSC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcAfCorpPrevCostSC.FieldName = "PrevCostSC"
        Me.gcAfCorpPrevCostSC.MinWidth = 17
        Me.gcAfCorpPrevCostSC.Name = "gcAfCorpPrevCostSC"
        Me.gcAfCorpPrevCostSC.Width = 66
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        Me.RepositoryItemCheckEdit1.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        '
        'GridControlCurrent
        '
        Me.GridControlCurrent.Dock = System.Windows.Forms.DockStyle.Top
        Me.GridControlCurrent.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControlCurrent.Location = New System.Drawing.Point(0, 0)
        Me.GridControlCurrent.MainView = Me.BandedGridView1
        Me.GridControlCurrent.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControlCurrent.Name = "GridControlCurrent"
        Me.GridControlCurrent.Size = New System.Drawing.Size(1298, 277)
        Me.GridControlCurrent.TabIndex = 30
        Me.GridControlCurrent.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BandedGridView1, Me.GridView1})
        '
        'BandedGridView1
        '
        Me.BandedGridView1.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.gbCurrHolding})
        Me.BandedGridView1.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.gvColFundCode, Me.gvColStockCode, Me.gvColUnitFaceValue, Me.gvColCostSC, Me.gvColCostFC})
        Me.BandedGridView1.GridControl = Me.GridControlCurrent
        Me.BandedGridView1.Name = "BandedGridView1"
        Me.BandedGridView1.OptionsView.AllowCellMerge = True
        Me.BandedGridView1.OptionsView.ShowGroupPanel = False
        '
        'gbCurrHolding
        '
        Me.gbCurrHolding.Caption = "gbCurrHolding"
        Me.gbCurrHolding.Columns.Add(Me.gvColFundCode)
        Me.gbCurrHolding.Columns.Add(Me.gvColStockCode)
        Me.gbCurrHolding.Columns.Add(Me.gvColUnitFaceValue)
        Me.gbCurrHolding.Columns.Add(Me.gvColCostSC)
        Me.gbCurrHolding.Columns.Add(Me.gvColCostFC)
        Me.gbCurrHolding.Name = "gbCurrHolding"
        Me.gbCurrHolding.VisibleIndex = 0
        Me.gbCurrHolding.Width = 198
        '
        'gvColFundCode
        '
        Me.gvColFundCode.Caption = "gvColFundCode"
        Me.gvColFundCode.FieldName = "qFundCode"
        Me.gvColFundCode.ImageOptions.Image = CType(resources.GetObject("gvColFundCode.ImageOptions.Image"), System.Drawing.Image)
        Me.gvColFundCode.MinWidth = 17
        Me.gvColFundCode.Name = "gvColFundCode"
        Me.gvColFundCode.OptionsColumn.AllowEdit = False
        Me.gvColFundCode.Visible = True
        Me.gvColFundCode.Width = 66
        '
        'gvColStockCode
        '
        Me.gvColStockCode.Caption = "gvColStockCode"
        Me.gvColStockCode.FieldName = "qStockCode"
        Me.gvColStockCode.MinWidth = 17
        Me.gvColStockCode.Name = "gvColStockCode"
        Me.gvColStockCode.OptionsColumn.AllowEdit = False
        Me.gvColStockCode.Visible = True
        Me.gvColStockCode.Width = 66
        '
        'gvColUnitFaceValue
        '
        Me.gvColUnitFaceValue.Caption = "gvColUnitFaceValue"
        Me.gvColUnitFaceValue.DisplayFormat.FormatString = "n"
        Me.gvColUnitFaceValue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColUnitFaceValue.FieldName = "UnitFaceValue"
        Me.gvColUnitFaceValue.MinWidth = 17
        Me.gvColUnitFaceValue.Name = "gvColUnitFaceValue"
        Me.gvColUnitFaceValue.OptionsColumn.AllowEdit = False
        Me.gvColUnitFaceValue.Visible = True
        Me.gvColUnitFaceValue.Width = 66
        '
        'gvColCostSC
        '
        Me.gvColCostSC.Caption = "gvColCostSC"
        Me.gvColCostSC.DisplayFormat.FormatString = "n"
        Me.gvColCostSC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColCostSC.FieldName = "CostSC"
        Me.gvColCostSC.MinWidth = 17
        Me.gvColCostSC.Name = "gvColCostSC"
        Me.gvColCostSC.OptionsColumn.AllowEdit = False
        Me.gvColCostSC.Width = 66
        '
        'gvColCostFC
        '
        Me.gvColCostFC.Caption = "gvColCostFC"
        Me.gvColCostFC.DisplayFormat.FormatString = "n"
        Me.gvColCostFC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColCostFC.FieldName = "CostFC"
        Me.gvColCostFC.MinWidth = 17
        Me.gvColCostFC.Name = "gvColCostFC"
        Me.gvColCostFC.OptionsColumn.AllowEdit = False
        Me.gvColCostFC.Width = 66
        '
        'GridView1
        '
        Me.GridView1.GridControl = Me.GridControlCurrent
        Me.GridView1.Name = "GridView1"
        '
        'UcUTFCorporateEvt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.XtraTabCorpEvt)
        Me.Name = "UcUTFCorporateEvt"
        Me.Size = New System.Drawing.Size(1300, 548)
        CType(Me.XtraTabCorpEvt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabCorpEvt.ResumeLayout(False)
        Me.XtraTabPageCorpEvtEntry.ResumeLayout(False)
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel1.ResumeLayout(False)
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.PanelControlLeft, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlLeft.ResumeLayout(False)
        CType(Me.GrpCorpEvtRatio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpCorpEvtRatio.ResumeLayout(False)
        Me.GrpCorpEvtRatio.PerformLayout()
        CType(Me.txtRatio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalUnit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOldUnit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNewBonusUnit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOldUnit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadioGroupRatio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpCorpEvtDetail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpCorpEvtDetail.ResumeLayout(False)
        Me.GrpCorpEvtDetail.PerformLayout()
        CType(Me.CalcPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboHoldBasis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtSettleDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtSettleDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtAccDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbEvtDeclareID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkNewEvt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtExDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtExDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDeclareDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDeclareDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTranDesc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbTranCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStockName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbStock.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpCorpEvtRounding, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpCorpEvtRounding.ResumeLayout(False)
        Me.GrpCorpEvtRounding.PerformLayout()
        CType(Me.MemoEditRemarks.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboRoundingDecPoint.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboRoundingOpt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControlButton, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlButton.ResumeLayout(False)
        Me.XtraTabPageCorpEvtPreview.ResumeLayout(False)
        CType(Me.GridControlCorp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridViewAfCorp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControlCurrent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
