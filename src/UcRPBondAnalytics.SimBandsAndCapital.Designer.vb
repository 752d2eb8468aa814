Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns

Partial Class UcRPBondAnalytics
    Inherits DevExpress.XtraEditors.XtraUserControl

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRPBondAnalytics))
        Dim GridFormatRule8 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue8 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule9 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue9 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule10 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue10 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule11 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue11 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim ButtonImageOptions7 As DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions = New DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions()
        Dim ButtonImageOptions8 As DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions = New DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions()
        Dim CustomHeaderButtonImageOptions15 As DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions = New DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions()
        GridFormatRule8.Column = Me.gccT1UFVChg
        GridFormatRule8.ColumnApplyTo = Me.gccT1UFVChg
        GridFormatRule8.Name = "Format0"
        FormatConditionRuleValue8.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue8.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue8.Condition = DevExpress.XtraEditors.FormatCondition.Less
        FormatConditionRuleValue8.Value1 = 0R
        GridFormatRule8.Rule = FormatConditionRuleValue8
        GridFormatRule9.Column = Me.gccCleanMVDiff
        GridFormatRule9.ColumnApplyTo = Me.gccCleanMVDiff
        GridFormatRule9.Name = "Format1"
        FormatConditionRuleValue9.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue9.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue9.Condition = DevExpress.XtraEditors.FormatCondition.Less
        FormatConditionRuleValue9.Value1 = 0R
        GridFormatRule9.Rule = FormatConditionRuleValue9
        GridFormatRule10.ApplyToRow = True
        GridFormatRule10.Column = Me.gccFlag
        GridFormatRule10.ColumnApplyTo = Me.gccFlag
        GridFormatRule10.Name = "Format2"
        FormatConditionRuleValue10.Appearance.BackColor = System.Drawing.Color.PaleGreen
        FormatConditionRuleValue10.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue10.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue10.Value1 = CType(1, Short)
        GridFormatRule10.Rule = FormatConditionRuleValue10
        GridFormatRule11.Column = Me.gccUGL
        GridFormatRule11.ColumnApplyTo = Me.gccUGL
        GridFormatRule11.Name = "Format3"
        FormatConditionRuleValue11.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue11.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue11.Condition = DevExpress.XtraEditors.FormatCondition.Less
        FormatConditionRuleValue11.Value1 = 0R
        GridFormatRule11.Rule = FormatConditionRuleValue11
        Me.gvBondSim.FormatRules.Add(GridFormatRule8)
        Me.gvBondSim.FormatRules.Add(GridFormatRule9)
        Me.gvBondSim.FormatRules.Add(GridFormatRule10)
        Me.gvBondSim.FormatRules.Add(GridFormatRule11)
        Me.gvBondSim.GridControl = Me.gcBondSim
        Me.gvBondSim.Name = "gvBondSim"
        Me.gvBondSim.OptionsPrint.AutoWidth = False
        Me.gvBondSim.OptionsView.ColumnAutoWidth = False
        Me.gvBondSim.OptionsView.ShowFooter = True
        Me.gvBondSim.OptionsView.ShowGroupPanel = False
        '
        'gbBASec
        '
        Me.gbBASec.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gbBASec.AppearanceHeader.Options.UseFont = True
        Me.gbBASec.Caption = "gbBASec"
        Me.gbBASec.Columns.Add(Me.gccStockCode)
        Me.gbBASec.Columns.Add(Me.gccStockName)
        Me.gbBASec.Columns.Add(Me.gccStockCurrency)
        Me.gbBASec.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
        Me.gbBASec.Name = "gbBASec"
        Me.gbBASec.VisibleIndex = 0
        Me.gbBASec.Width = 242
        '
        'gccStockCode
        '
        Me.gccStockCode.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gccStockCode.AppearanceHeader.Options.UseFont = True
        Me.gccStockCode.Caption = "gccStockCode"
        Me.gccStockCode.ColumnEdit = Me.cmbStockCode
        Me.gccStockCode.FieldName = "qStockCode"
        Me.gccStockCode.Name = "gccStockCode"
        Me.gccStockCode.OptionsColumn.FixedWidth = True
        Me.gccStockCode.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "qStockCode", "Total: {0}")})
        Me.gccStockCode.Visible = True
        Me.gccStockCode.Width = 80
        '
        'cmbStockCode
        '
        Me.cmbStockCode.AutoHeight = False
        Me.cmbStockCode.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbStockCode.Name = "cmbStockCode"
        Me.cmbStockCode.NullText = ""
        '
        'gccStockName
        '
        Me.gccStockName.AppearanceCell.Options.UseTextOptions = True
        Me.gccStockName.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.gccStockName.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gccStockName.AppearanceHeader.Options.UseFont = True
        Me.gccStockName.Caption = "gccStockName"
        Me.gccStockName.FieldName = "StockName"
        Me.gccStockName.Name = "gccStockName"
        Me.gccStockName.OptionsColumn.AllowEdit = False
        Me.gccStockName.OptionsColumn.FixedWidth = True
        Me.gccStockName.OptionsColumn.ReadOnly = True
        Me.gccStockName.Visible = True
        Me.gccStockName.Width = 120
        '
        'gccStockCurrency
        '
        Me.gccStockCurrency.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gccStockCurrency.AppearanceHeader.Options.UseFont = True
        Me.gccStockCurrency.Caption = "gccStockCurrency"
        Me.gccStockCurrency.FieldName = "StockCurrency"
        Me.gccStockCurrency.Name = "gccStockCurrency"
        Me.gccStockCurrency.OptionsColumn.AllowEdit = False
        Me.gccStockCurrency.OptionsColumn.FixedWidth = True
        Me.gccStockCurrency.OptionsColumn.ReadOnly = True
        Me.gccStockCurrency.Visible = True
        Me.gccStockCurrency.Width = 42
        '
        'gbBAHol
        '
        Me.gbBAHol.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gbBAHol.AppearanceHeader.Options.UseFont = True
        Me.gbBAHol.Caption = "gbBAHol"
        Me.gbBAHol.Columns.Add(Me.gccMasterID)
        Me.gbBAHol.Columns.Add(Me.gccUFV)
        Me.gbBAHol.Columns.Add(Me.gccPercMVNAV)
        Me.gbBAHol.Columns.Add(Me.gccChkT1)
        Me.gbBAHol.Columns.Add(Me.gccT1)
        Me.gbBAHol.Columns.Add(Me.gccT1UFVChg)
        Me.gbBAHol.Columns.Add(Me.gccPercNewInv)
        Me.gbBAHol.Columns.Add(Me.gccPriceCurr)
        Me.gbBAHol.Columns.Add(Me.gccCleanMV)
        Me.gbBAHol.Columns.Add(Me.gccAI)
        Me.gbBAHol.Columns.Add(Me.gccMVFC)
        Me.gbBAHol.Columns.Add(Me.gccUGL)
        Me.gbBAHol.Columns.Add(Me.gccFlag)
        Me.gbBAHol.Columns.Add(Me.gccExchgRate)
        Me.gbBAHol.Name = "gbBAHol"
        Me.gbBAHol.VisibleIndex = 1
        Me.gbBAHol.Width = 775
        '
        'gccMasterID
        '
        Me.gccMasterID.Caption = "gccMasterID"
        Me.gccMasterID.FieldName = "qMasterID"
        Me.gccMasterID.Name = "gccMasterID"
        '
        'gccUFV
        '
        Me.gccUFV.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gccUFV.AppearanceHeader.Options.UseFont = True
        Me.gccUFV.Caption = "gccUFV"
        Me.gccUFV.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);     -"
        Me.gccUFV.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccUFV.FieldName = "UnitFaceValue"
        Me.gccUFV.Name = "gccUFV"
        Me.gccUFV.OptionsColumn.AllowEdit = False
        Me.gccUFV.OptionsColumn.FixedWidth = True
        Me.gccUFV.OptionsColumn.ReadOnly = True
        Me.gccUFV.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "UnitFaceValue", "{0:#,##0.00;(#,##0.00);     -}")})
        Me.gccUFV.Visible = True
        Me.gccUFV.Width = 90
        '
        'gccPercMVNAV
        '
        Me.gccPercMVNAV.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gccPercMVNAV.AppearanceHeader.Options.UseFont = True
        Me.gccPercMVNAV.Caption = "gccPercMVNAV"
        Me.gccPercMVNAV.DisplayFormat.FormatString = "p2"
        Me.gccPercMVNAV.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccPercMVNAV.FieldName = "PercMVNAV"
        Me.gccPercMVNAV.Name = "gccPercMVNAV"
        Me.gccPercMVNAV.OptionsColumn.AllowEdit = False
        Me.gccPercMVNAV.OptionsColumn.FixedWidth = True
        Me.gccPercMVNAV.OptionsColumn.ReadOnly = True
        Me.gccPercMVNAV.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "PercMVNAV", "{0:p2}")})
        Me.gccPercMVNAV.Visible = True
        Me.gccPercMVNAV.Width = 65
        '
        'gccChkT1
        '
        Me.gccChkT1.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gccChkT1.AppearanceHeader.Options.UseFont = True
        Me.gccChkT1.Caption = "gccChkT1"
        Me.gccChkT1.ColumnEdit = Me.chkEdit
        Me.gccChkT1.FieldName = "ChkT1"
        Me.gccChkT1.Name = "gccChkT1"
        Me.gccChkT1.Visible = True
        Me.gccChkT1.Width = 35
        '
        'chkEdit
        '
        Me.chkEdit.AutoHeight = False
        Me.chkEdit.Name = "chkEdit"
        '
        'gccT1
        '
        Me.gccT1.AppearanceCell.BackColor = System.Drawing.Color.Azure
        Me.gccT1.AppearanceCell.Options.UseBackColor = True
        Me.gccT1.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gccT1.AppearanceHeader.Options.UseFont = True
        Me.gccT1.Caption = "gccT1"
        Me.gccT1.ColumnEdit = Me.txtEdittPerc
        Me.gccT1.DisplayFormat.FormatString = "p2"
        Me.gccT1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccT1.FieldName = "T1"
        Me.gccT1.Name = "gccT1"
        Me.gccT1.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "T1", "{0:p2}")})
        Me.gccT1.Visible = True
        '
        'txtEdittPerc
        '
        Me.txtEdittPerc.AutoHeight = False
        Me.txtEdittPerc.DisplayFormat.FormatString = "p2"
        Me.txtEdittPerc.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtEdittPerc.EditFormat.FormatString = "p"
        Me.txtEdittPerc.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtEdittPerc.Mask.EditMask = "p"
        Me.txtEdittPerc.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtEdittPerc.Name = "txtEdittPerc"
        '
        'gccPercNewInv
        '
        Me.gccPercNewInv.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.gccPercNewInv.AppearanceCell.Options.UseBackColor = True
        Me.gccPercNewInv.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gccPercNewInv.AppearanceHeader.Options.UseFont = True
        Me.gccPercNewInv.Caption = "gccPercNewInv"
        Me.gccPercNewInv.ColumnEdit = Me.txtEdittPerc
        Me.gccPercNewInv.DisplayFormat.FormatString = "p2"
        Me.gccPercNewInv.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccPercNewInv.FieldName = "PercNewInv"
        Me.gccPercNewInv.Name = "gccPercNewInv"
        Me.gccPercNewInv.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "PercNewInv", "{0:p2}")})
        Me.gccPercNewInv.Visible = True
        '
        'gccPriceCurr
        '
        Me.gccPriceCurr.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gccPriceCurr.AppearanceHeader.Options.UseFont = True
        Me.gccPriceCurr.Caption = "gccPriceCurr"
        Me.gccPriceCurr.ColumnEdit = Me.txtEditPrice
        Me.gccPriceCurr.DisplayFormat.FormatString = "n4"
        Me.gccPriceCurr.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccPriceCurr.FieldName = "PriceCurr"
        Me.gccPriceCurr.Name = "gccPriceCurr"
        Me.gccPriceCurr.OptionsColumn.FixedWidth = True
        Me.gccPriceCurr.Visible = True
        Me.gccPriceCurr.Width = 60
        '
        'txtEditPrice
        '
        Me.txtEditPrice.AutoHeight = False
        Me.txtEditPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtEditPrice.Mask.EditMask = Global.Microsoft.VisualBasic.ChrW(110)
        Me.txtEditPrice.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtEditPrice.Name = "txtEditPrice"
        '
        'gccCleanMV
        '
        Me.gccCleanMV.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gccCleanMV.AppearanceHeader.Options.UseFont = True
        Me.gccCleanMV.Caption = "gccCleanMV"
        Me.gccCleanMV.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);     -"
        Me.gccCleanMV.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccCleanMV.FieldName = "CleanMVFC"
        Me.gccCleanMV.Name = "gccCleanMV"
        Me.gccCleanMV.OptionsColumn.AllowEdit = False
        Me.gccCleanMV.OptionsColumn.ReadOnly = True
        Me.gccCleanMV.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "CleanMVFC", "{0:#,##0.00;(#,##0.00);     -}")})
        Me.gccCleanMV.Visible = True
        '
        'gccAI
        '
        Me.gccAI.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gccAI.AppearanceHeader.Options.UseFont = True
        Me.gccAI.Caption = "gccAI"
        Me.gccAI.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);     -"
        Me.gccAI.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccAI.FieldName = "AccruedInterest"
        Me.gccAI.Name = "gccAI"
        Me.gccAI.OptionsColumn.AllowEdit = False
        Me.gccAI.OptionsColumn.ReadOnly = True
        Me.gccAI.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "AccruedInterest", "{0:#,##0.00;(#,##0.00);     -}")})
        Me.gccAI.Visible = True
        '
        'gccMVFC
        '
        Me.gccMVFC.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gccMVFC.AppearanceHeader.Options.UseFont = True
        Me.gccMVFC.Caption = "gccMVFC"
        Me.gccMVFC.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);     -"
        Me.gccMVFC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccMVFC.FieldName = "MarketValueFC"
        Me.gccMVFC.Name = "gccMVFC"
        Me.gccMVFC.OptionsColumn.AllowEdit = False
        Me.gccMVFC.OptionsColumn.ReadOnly = True
        Me.gccMVFC.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "MarketValueFC", "{0:#,##0.00;(#,##0.00);     -}")})
        Me.gccMVFC.Visible = True
        '
        'gccExchgRate
        '
        Me.gccExchgRate.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gccExchgRate.AppearanceHeader.Options.UseFont = True
        Me.gccExchgRate.Caption = "gccExchgRate"
        Me.gccExchgRate.FieldName = "ExchgRate"
        Me.gccExchgRate.Name = "gccExchgRate"
        '
        'gbBASimRes
        '
        Me.gbBASimRes.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gbBASimRes.AppearanceHeader.Options.UseFont = True
        Me.gbBASimRes.Caption = "gbBASimRes"
        Me.gbBASimRes.Columns.Add(Me.gccSpread)
        Me.gbBASimRes.Columns.Add(Me.gccCleanMVDiff)
        Me.gbBASimRes.Columns.Add(Me.gccSimPrice)
        Me.gbBASimRes.Columns.Add(Me.gccSimCleanMV)
        Me.gbBASimRes.Name = "gbBASimRes"
        Me.gbBASimRes.VisibleIndex = 2
        Me.gbBASimRes.Width = 300
        '
        'gccSpread
        '
        Me.gccSpread.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccSpread.AppearanceCell.Options.UseBackColor = True
        Me.gccSpread.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gccSpread.AppearanceHeader.Options.UseFont = True
        Me.gccSpread.Caption = "gccSpread"
        Me.gccSpread.ColumnEdit = Me.txtEdittPerc
        Me.gccSpread.DisplayFormat.FormatString = "p4"
        Me.gccSpread.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccSpread.FieldName = "YieldSpread"
        Me.gccSpread.Name = "gccSpread"
        Me.gccSpread.Visible = True
        '
        'gccSimPrice
        '
        Me.gccSimPrice.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gccSimPrice.AppearanceHeader.Options.UseFont = True
        Me.gccSimPrice.Caption = "gccSimPrice"
        Me.gccSimPrice.DisplayFormat.FormatString = "n4"
        Me.gccSimPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccSimPrice.FieldName = "ProjPrice"
        Me.gccSimPrice.Name = "gccSimPrice"
        Me.gccSimPrice.OptionsColumn.AllowEdit = False
        Me.gccSimPrice.OptionsColumn.ReadOnly = True
        Me.gccSimPrice.Visible = True
        '
        'gccSimCleanMV
        '
        Me.gccSimCleanMV.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gccSimCleanMV.AppearanceHeader.Options.UseFont = True
        Me.gccSimCleanMV.Caption = "gccSimCleanMV"
        Me.gccSimCleanMV.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);     -"
        Me.gccSimCleanMV.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccSimCleanMV.FieldName = "ProjCleanMVFC"
        Me.gccSimCleanMV.Name = "gccSimCleanMV"
        Me.gccSimCleanMV.OptionsColumn.AllowEdit = False
        Me.gccSimCleanMV.OptionsColumn.ReadOnly = True
        Me.gccSimCleanMV.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "ProjCleanMVFC", "{0:#,##0.00;(#,##0.00);     -}")})
        Me.gccSimCleanMV.Visible = True
        '
        'gbBAMeasure
        '
        Me.gbBAMeasure.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gbBAMeasure.AppearanceHeader.Options.UseFont = True
        Me.gbBAMeasure.Caption = "gbBAMeasure"
        Me.gbBAMeasure.Columns.Add(Me.gccConvexity)
        Me.gbBAMeasure.Columns.Add(Me.gccMDuration)
        Me.gbBAMeasure.Columns.Add(Me.gccPVBP)
        Me.gbBAMeasure.Name = "gbBAMeasure"
        Me.gbBAMeasure.VisibleIndex = 3
        Me.gbBAMeasure.Width = 225
        '
        'gccConvexity
        '
        Me.gccConvexity.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gccConvexity.AppearanceHeader.Options.UseFont = True
        Me.gccConvexity.Caption = "gccConvexity"
        Me.gccConvexity.DisplayFormat.FormatString = "n2"
        Me.gccConvexity.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccConvexity.FieldName = "Convexity"
        Me.gccConvexity.Name = "gccConvexity"
        Me.gccConvexity.OptionsColumn.AllowEdit = False
        Me.gccConvexity.OptionsColumn.ReadOnly = True
        Me.gccConvexity.Visible = True
        '
        'gccMDuration
        '
        Me.gccMDuration.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gccMDuration.AppearanceHeader.Options.UseFont = True
        Me.gccMDuration.Caption = "gccMDuration"
        Me.gccMDuration.DisplayFormat.FormatString = "n2"
        Me.gccMDuration.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccMDuration.FieldName = "MDuration"
        Me.gccMDuration.Name = "gccMDuration"
        Me.gccMDuration.OptionsColumn.AllowEdit = False
        Me.gccMDuration.OptionsColumn.ReadOnly = True
        Me.gccMDuration.Visible = True
        '
        'gccPVBP
        '
        Me.gccPVBP.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gccPVBP.AppearanceHeader.Options.UseFont = True
        Me.gccPVBP.Caption = "gccPVBP"
        Me.gccPVBP.DisplayFormat.FormatString = "n2"
        Me.gccPVBP.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccPVBP.FieldName = "PVBP"
        Me.gccPVBP.Name = "gccPVBP"
        Me.gccPVBP.OptionsColumn.AllowEdit = False
        Me.gccPVBP.OptionsColumn.ReadOnly = True
        Me.gccPVBP.Visible = True
        '
        'gbBADetails
        '
        Me.gbBADetails.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gbBADetails.AppearanceHeader.Options.UseFont = True
        Me.gbBADetails.Caption = "gbBADetails"
        Me.gbBADetails.Columns.Add(Me.gccTenor)
        Me.gbBADetails.Columns.Add(Me.gccCoupon)
        Me.gbBADetails.Columns.Add(Me.gccPurchaseYTM)
        Me.gbBADetails.Columns.Add(Me.gccValYTM)
        Me.gbBADetails.Columns.Add(Me.gccRating)
        Me.gbBADetails.Name = "gbBADetails"
        Me.gbBADetails.VisibleIndex = 4
        Me.gbBADetails.Width = 375
        '
        'gccTenor
        '
        Me.gccTenor.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gccTenor.AppearanceHeader.Options.UseFont = True
        Me.gccTenor.Caption = "gccTenor"
        Me.gccTenor.DisplayFormat.FormatString = "n2"
        Me.gccTenor.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccTenor.FieldName = "Tenor"
        Me.gccTenor.Name = "gccTenor"
        Me.gccTenor.OptionsColumn.AllowEdit = False
        Me.gccTenor.OptionsColumn.ReadOnly = True
        Me.gccTenor.Visible = True
        '
        'gccCoupon
        '
        Me.gccCoupon.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gccCoupon.AppearanceHeader.Options.UseFont = True
        Me.gccCoupon.Caption = "gccCoupon"
        Me.gccCoupon.DisplayFormat.FormatString = "p2"
        Me.gccCoupon.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccCoupon.FieldName = "Coupon"
        Me.gccCoupon.Name = "gccCoupon"
        Me.gccCoupon.OptionsColumn.AllowEdit = False
        Me.gccCoupon.OptionsColumn.ReadOnly = True
        Me.gccCoupon.Visible = True
        '
        'gccPurchaseYTM
        '
        Me.gccPurchaseYTM.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gccPurchaseYTM.AppearanceHeader.Options.UseFont = True
        Me.gccPurchaseYTM.Caption = "gccPurchaseYTM"
        Me.gccPurchaseYTM.ColumnEdit = Me.txtEdittPerc
        Me.gccPurchaseYTM.DisplayFormat.FormatString = "p2"
        Me.gccPurchaseYTM.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccPurchaseYTM.FieldName = "PurchaseYTM"
        Me.gccPurchaseYTM.Name = "gccPurchaseYTM"
        Me.gccPurchaseYTM.Visible = True
        '
        'gccValYTM
        '
        Me.gccValYTM.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gccValYTM.AppearanceHeader.Options.UseFont = True
        Me.gccValYTM.Caption = "gccValYTM"
        Me.gccValYTM.DisplayFormat.FormatString = "p2"
        Me.gccValYTM.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccValYTM.FieldName = "ValueYTM"
        Me.gccValYTM.Name = "gccValYTM"
        Me.gccValYTM.OptionsColumn.AllowEdit = False
        Me.gccValYTM.OptionsColumn.ReadOnly = True
        Me.gccValYTM.Visible = True
        '
        'gccRating
        '
        Me.gccRating.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gccRating.AppearanceHeader.Options.UseFont = True
        Me.gccRating.Caption = "gccRating"
        Me.gccRating.FieldName = "Rating"
        Me.gccRating.Name = "gccRating"
        Me.gccRating.OptionsColumn.AllowEdit = False
        Me.gccRating.OptionsColumn.ReadOnly = True
        Me.gccRating.Visible = True
        '
        'fpFAItems
        '
        Me.fpFAItems.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fpFAItems.Controls.Add(Me.chkListFAItems)
        Me.fpFAItems.Location = New System.Drawing.Point(44, 188)
        Me.fpFAItems.Name = "fpFAItems"
        Me.fpFAItems.Options.AnchorType = DevExpress.Utils.Win.PopupToolWindowAnchor.Top
        Me.fpFAItems.Options.CloseOnOuterClick = True
        Me.fpFAItems.OptionsButtonPanel.ButtonPanelContentAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.fpFAItems.OptionsButtonPanel.ButtonPanelHeight = 40
        ButtonImageOptions7.Image = CType(resources.GetObject("ButtonImageOptions7.Image"), System.Drawing.Image)
        ButtonImageOptions8.Image = CType(resources.GetObject("ButtonImageOptions8.Image"), System.Drawing.Image)
        Me.fpFAItems.OptionsButtonPanel.Buttons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.Utils.PeekFormButton("Ok", True, ButtonImageOptions7, True, Nothing), New DevExpress.Utils.PeekFormButton("Cancel", True, ButtonImageOptions8, True, Nothing)})
        Me.fpFAItems.OptionsButtonPanel.ShowButtonPanel = True
        Me.fpFAItems.OwnerControl = Me.tnpFA
        Me.fpFAItems.Padding = New System.Windows.Forms.Padding(0, 40, 0, 0)
        Me.fpFAItems.Size = New System.Drawing.Size(197, 189)
        Me.fpFAItems.TabIndex = 2
        '
        'chkListFAItems
        '
        Me.chkListFAItems.CheckOnClick = True
        Me.chkListFAItems.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkListFAItems.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkListFAItems.Items.AddRange(New DevExpress.XtraEditors.Controls.CheckedListBoxItem() {New DevExpress.XtraEditors.Controls.CheckedListBoxItem("qAssetClass", "Asset Class"), New DevExpress.XtraEditors.Controls.CheckedListBoxItem("CountryName", "Country"), New DevExpress.XtraEditors.Controls.CheckedListBoxItem("StockCurrency", "Currenccy"), New DevExpress.XtraEditors.Controls.CheckedListBoxItem("IssuerName", "Issuer"), New DevExpress.XtraEditors.Controls.CheckedListBoxItem("IssuerGrpName", "Issuer Group"), New DevExpress.XtraEditors.Controls.CheckedListBoxItem("KLSESectorName", "KLSE Sector"), New DevExpress.XtraEditors.Controls.CheckedListBoxItem("qRank", "Rating Rank")})
        Me.chkListFAItems.Location = New System.Drawing.Point(0, 40)
        Me.chkListFAItems.Name = "chkListFAItems"
        Me.chkListFAItems.Size = New System.Drawing.Size(195, 147)
        Me.chkListFAItems.TabIndex = 0
        '
        'pcCapital
        '
        Me.pcCapital.Controls.Add(Me.lblReinvestRate)
        Me.pcCapital.Controls.Add(Me.calcReInvestRate)
        Me.pcCapital.Controls.Add(Me.btnOptimise)
        Me.pcCapital.Controls.Add(Me.lblT1)
        Me.pcCapital.Controls.Add(Me.lblEstimatedCost)
        Me.pcCapital.Controls.Add(Me.lblNewInvAmt)
        Me.pcCapital.Controls.Add(Me.btnRebalanceSel)
        Me.pcCapital.Controls.Add(Me.btnRebalanceAll)
        Me.pcCapital.Controls.Add(Me.lblExInv)
        Me.pcCapital.Controls.Add(Me.lblNewInv)
        Me.pcCapital.Controls.Add(Me.cmbRoundOpt)
        Me.pcCapital.Controls.Add(Me.lblRoundOpt)
        Me.pcCapital.Controls.Add(Me.lblExInvAmt)
        Me.pcCapital.Controls.Add(Me.lblCapitalInOut)
        Me.pcCapital.Controls.Add(Me.txtCapitalInOut)
        Me.pcCapital.Controls.Add(Me.lblCashBal)
        Me.pcCapital.Controls.Add(Me.lblCashBalAmt)
        Me.pcCapital.Dock = System.Windows.Forms.DockStyle.Top
        Me.pcCapital.Location = New System.Drawing.Point(0, 0)
        Me.pcCapital.Name = "pcCapital"
        Me.pcCapital.Size = New System.Drawing.Size(1316, 93)
        Me.pcCapital.TabIndex = 4
        '
        'lblReinvestRate
        '
        Me.lblReinvestRate.Location = New System.Drawing.Point(33, 68)
        Me.lblReinvestRate.Name = "lblReinvestRate"
        Me.lblReinvestRate.Size = New System.Drawing.Size(75, 13)
        Me.lblReinvestRate.TabIndex = 80
        Me.lblReinvestRate.Text = "lblReinvestRate"
        '
        'calcReInvestRate
        '
        Me.calcReInvestRate.EnterMoveNextControl = True
        Me.calcReInvestRate.Location = New System.Drawing.Point(155, 64)
        Me.calcReInvestRate.Name = "calcReInvestRate"
        Me.calcReInvestRate.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.calcReInvestRate.Properties.Appearance.Options.UseBackColor = True
        Me.calcReInvestRate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcReInvestRate.Properties.DisplayFormat.FormatString = "#,##0.0000%;(#,##0.0000)%;0.0000%"
        Me.calcReInvestRate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcReInvestRate.Properties.Mask.EditMask = "p6"
        Me.calcReInvestRate.Size = New System.Drawing.Size(150, 20)
        Me.calcReInvestRate.TabIndex = 79
        '
        'lblT1
        '
        Me.lblT1.Location = New System.Drawing.Point(937, 15)
        Me.lblT1.Name = "lblT1"
        Me.lblT1.Size = New System.Drawing.Size(22, 13)
        Me.lblT1.TabIndex = 72
        Me.lblT1.Text = "lblT1"
        '
        'lblEstimatedCost
        '
        Me.lblEstimatedCost.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEstimatedCost.Appearance.Options.UseFont = True
        Me.lblEstimatedCost.Location = New System.Drawing.Point(841, 15)
        Me.lblEstimatedCost.Name = "lblEstimatedCost"
        Me.lblEstimatedCost.Size = New System.Drawing.Size(81, 13)
        Me.lblEstimatedCost.TabIndex = 53
        Me.lblEstimatedCost.Text = "lblEstimatedCost"
        '
        'lblNewInvAmt
        '
        Me.lblNewInvAmt.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblNewInvAmt.Appearance.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblNewInvAmt.Appearance.Options.UseFont = True
        Me.lblNewInvAmt.Appearance.Options.UseForeColor = True
        Me.lblNewInvAmt.Location = New System.Drawing.Point(937, 54)
        Me.lblNewInvAmt.Name = "lblNewInvAmt"
        Me.lblNewInvAmt.Size = New System.Drawing.Size(79, 13)
        Me.lblNewInvAmt.TabIndex = 52
        Me.lblNewInvAmt.Text = "lblNewInvAmt"
        '
        'btnRebalanceSel
        '
        Me.btnRebalanceSel.Location = New System.Drawing.Point(349, 10)
        Me.btnRebalanceSel.Name = "btnRebalanceSel"
        Me.btnRebalanceSel.Size = New System.Drawing.Size(114, 23)
        Me.btnRebalanceSel.TabIndex = 9
        Me.btnRebalanceSel.Text = "btnRebalanceSel"
        '
        'btnRebalanceAll
        '
        Me.btnRebalanceAll.Location = New System.Drawing.Point(349, 36)
        Me.btnRebalanceAll.Name = "btnRebalanceAll"
        Me.btnRebalanceAll.Size = New System.Drawing.Size(114, 23)
        Me.btnRebalanceAll.TabIndex = 8
        Me.btnRebalanceAll.Text = "btnRebalanceAll"
        '
        'lblExInv
        '
        Me.lblExInv.Location = New System.Drawing.Point(841, 35)
        Me.lblExInv.Name = "lblExInv"
        Me.lblExInv.Size = New System.Drawing.Size(38, 13)
        Me.lblExInv.TabIndex = 49
        Me.lblExInv.Text = "lblExInv"
        '
        'lblNewInv
        '
        Me.lblNewInv.Location = New System.Drawing.Point(841, 54)
        Me.lblNewInv.Name = "lblNewInv"
        Me.lblNewInv.Size = New System.Drawing.Size(47, 13)
        Me.lblNewInv.TabIndex = 51
        Me.lblNewInv.Text = "lblNewInv"
        '
        'cmbRoundOpt
        '
        Me.cmbRoundOpt.Location = New System.Drawing.Point(155, 40)
        Me.cmbRoundOpt.Name = "cmbRoundOpt"
        Me.cmbRoundOpt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbRoundOpt.Properties.Items.AddRange(New Object() {"No Rounding", "Round to 100", "Round to 1000"})
        Me.cmbRoundOpt.Size = New System.Drawing.Size(150, 20)
        Me.cmbRoundOpt.TabIndex = 7
        '
        'lblRoundOpt
        '
        Me.lblRoundOpt.Location = New System.Drawing.Point(33, 43)
        Me.lblRoundOpt.Name = "lblRoundOpt"
        Me.lblRoundOpt.Size = New System.Drawing.Size(59, 13)
        Me.lblRoundOpt.TabIndex = 31
        Me.lblRoundOpt.Text = "lblRoundOpt"
        '
        'lblExInvAmt
        '
        Me.lblExInvAmt.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblExInvAmt.Appearance.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblExInvAmt.Appearance.Options.UseFont = True
        Me.lblExInvAmt.Appearance.Options.UseForeColor = True
        Me.lblExInvAmt.Location = New System.Drawing.Point(937, 35)
        Me.lblExInvAmt.Name = "lblExInvAmt"
        Me.lblExInvAmt.Size = New System.Drawing.Size(69, 13)
        Me.lblExInvAmt.TabIndex = 50
        Me.lblExInvAmt.Text = "lblExInvAmt"
        '
        'lblCapitalInOut
        '
        Me.lblCapitalInOut.Location = New System.Drawing.Point(33, 20)
        Me.lblCapitalInOut.Name = "lblCapitalInOut"
        Me.lblCapitalInOut.Size = New System.Drawing.Size(71, 13)
        Me.lblCapitalInOut.TabIndex = 30
        Me.lblCapitalInOut.Text = "lblCapitalInOut"
        '
        'txtCapitalInOut
        '
        Me.txtCapitalInOut.Location = New System.Drawing.Point(155, 18)
        Me.txtCapitalInOut.Name = "txtCapitalInOut"
        Me.txtCapitalInOut.Properties.Mask.EditMask = "n2"
        Me.txtCapitalInOut.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtCapitalInOut.Size = New System.Drawing.Size(150, 20)
        Me.txtCapitalInOut.TabIndex = 6
        '
        'lblCashBal
        '
        Me.lblCashBal.Location = New System.Drawing.Point(841, 73)
        Me.lblCashBal.Name = "lblCashBal"
        Me.lblCashBal.Size = New System.Drawing.Size(48, 13)
        Me.lblCashBal.TabIndex = 33
        Me.lblCashBal.Text = "lblCashBal"
        '
        'lblCashBalAmt
        '
        Me.lblCashBalAmt.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblCashBalAmt.Appearance.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblCashBalAmt.Appearance.Options.UseFont = True
        Me.lblCashBalAmt.Appearance.Options.UseForeColor = True
        Me.lblCashBalAmt.Location = New System.Drawing.Point(937, 73)
        Me.lblCashBalAmt.Name = "lblCashBalAmt"
        Me.lblCashBalAmt.Size = New System.Drawing.Size(81, 13)
        Me.lblCashBalAmt.TabIndex = 48
        Me.lblCashBalAmt.Text = "lblCashBalAmt"
        '
        'dpYC
        '
        Me.dpYC.Controls.Add(Me.ControlContainer2)
        CustomHeaderButtonImageOptions15.Image = CType(resources.GetObject("CustomHeaderButtonImageOptions15.Image"), System.Drawing.Image)
        Me.dpYC.CustomHeaderButtons.AddRange(New DevExpress.XtraBars.Docking2010.IButton() {New DevExpress.XtraBars.Docking.CustomHeaderButton("Preview", False, CustomHeaderButtonImageOptions15)})
        Me.dpYC.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        Me.dpYC.FloatVertical = True
        Me.dpYC.ID = New System.Guid("05435da0-9a51-4d6b-acf5-354ca5e4425c")
        Me.dpYC.Location = New System.Drawing.Point(4, 28)
        Me.dpYC.Name = "dpYC"
        Me.dpYC.Options.ShowCloseButton = False
        Me.dpYC.OriginalSize = New System.Drawing.Size(1316, 503)
        Me.dpYC.Size = New System.Drawing.Size(1316, 503)
        Me.dpYC.Text = "dpYC"
        '
        'ControlContainer2
        '
        Me.ControlContainer2.Controls.Add(Me.ccYC)
        Me.ControlContainer2.Location = New System.Drawing.Point(0, 0)
        Me.ControlContainer2.Name = "ControlContainer2"
        Me.ControlContainer2.Size = New System.Drawing.Size(1316, 503)
        Me.ControlContainer2.TabIndex = 0
        '
        'ccYC
        '
        Me.ccYC.DataBindings = Nothing
        Me.ccYC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ccYC.Legend.Name = "Default Legend"
        Me.ccYC.Location = New System.Drawing.Point(0, 0)
        Me.ccYC.Name = "ccYC"
        Me.ccYC.SeriesSerializable = New DevExpress.XtraCharts.Series(-1) {}
        Me.ccYC.Size = New System.Drawing.Size(1316, 503)
        Me.ccYC.TabIndex = 31
        '
        'panelContainer5
        '
        Me.panelContainer5.Controls.Add(Me.dpBHR)
        Me.panelContainer5.Controls.Add(Me.dpDM)
        Me.panelContainer5.Dock = DevExpress.XtraBars.Docking.DockingStyle.Bottom
        Me.panelContainer5.FloatVertical = True
        Me.panelContainer5.ID = New System.Guid("0a9beaac-c912-4de2-922d-6231737cb5de")
        Me.panelContainer5.Location = New System.Drawing.Point(0, 563)
        Me.panelContainer5.Name = "panelContainer5"
    End Sub
End Class
