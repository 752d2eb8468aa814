Partial Class UcRPDEVDealEntryScr
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        ToolTipTitleItem5.Text = "Quantity"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Unit(s) of security to trade"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        ' 
        ' CalcRSUnitFaceValue
        ' 
        CalcRSUnitFaceValue.SuperTip = SuperToolTip5
        CalcRSUnitFaceValue.TabIndex = 51
        CalcRSUnitFaceValue.Tag = "RS"
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        ConditionValidationRule4.Value1 = 0
        DxRS.SetValidationRule(CalcRSUnitFaceValue, ConditionValidationRule4)
        ' 
        ' LabelControl74
        ' 
        LabelControl74.Location = New Point(330, 15)
        LabelControl74.Margin = New Padding(3, 4, 3, 4)
        LabelControl74.Name = "LabelControl74"
        LabelControl74.Size = New Size(60, 16)
        LabelControl74.TabIndex = 57
        LabelControl74.Text = "lblQuantity"
        ' 
        ' LabelControl10
        ' 
        LabelControl10.Appearance.Options.UseTextOptions = True
        LabelControl10.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        LabelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl10.Location = New Point(181, 134)
        LabelControl10.Name = "LabelControl10"
        LabelControl10.Size = New Size(64, 32)
        LabelControl10.TabIndex = 22
        LabelControl10.Text = "Custodian Fee"
        ' 
        ' LabelControl19
        ' 
        LabelControl19.Appearance.Options.UseTextOptions = True
        LabelControl19.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        LabelControl19.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl19.Location = New Point(181, 108)
        LabelControl19.Name = "LabelControl19"
        LabelControl19.Size = New Size(64, 17)
        LabelControl19.TabIndex = 20
        LabelControl19.Text = "Stamp Duty"
        ' 
        ' LabelControl20
        ' 
        LabelControl20.Appearance.Options.UseTextOptions = True
        LabelControl20.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        LabelControl20.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl20.Location = New Point(181, 85)
        LabelControl20.Name = "LabelControl20"
        LabelControl20.Size = New Size(64, 15)
        LabelControl20.TabIndex = 18
        LabelControl20.Text = "Clearing Fee"
        ' 
        ' LabelControl21
        ' 
        LabelControl21.Appearance.Options.UseTextOptions = True
        LabelControl21.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        LabelControl21.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl21.Location = New Point(181, 54)
        LabelControl21.Name = "LabelControl21"
        LabelControl21.Size = New Size(64, 29)
        LabelControl21.TabIndex = 16
        LabelControl21.Text = "Brokerage Fee"
        ' 
        ' LabelControl23
        ' 
        LabelControl23.Location = New Point(12, 85)
        LabelControl23.Name = "LabelControl23"
        LabelControl23.Size = New Size(23, 13)
        LabelControl23.TabIndex = 9
        LabelControl23.Text = "Price"
        ' 
        ' LabelControl24
        ' 
        LabelControl24.Appearance.Options.UseTextOptions = True
        LabelControl24.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        LabelControl24.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl24.Location = New Point(12, 47)
        LabelControl24.Name = "LabelControl24"
        LabelControl24.Size = New Size(59, 31)
        LabelControl24.TabIndex = 8
        LabelControl24.Text = "Open Ref Price"
        ' 
        ' LabelControl25
        ' 
        LabelControl25.Appearance.Options.UseTextOptions = True
        LabelControl25.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        LabelControl25.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl25.Location = New Point(12, 125)
        LabelControl25.Name = "LabelControl25"
        LabelControl25.Size = New Size(59, 27)
        LabelControl25.TabIndex = 12
        LabelControl25.Text = "Gross Proceed"
        ' 
        ' LabelControl26
        ' 
        LabelControl26.Location = New Point(12, 195)
        LabelControl26.Name = "LabelControl26"
        LabelControl26.Size = New Size(59, 13)
        LabelControl26.TabIndex = 13
        LabelControl26.Text = "Net Proceed"
        ' 
        ' LabelControl27
        ' 
        LabelControl27.Appearance.Options.UseTextOptions = True
        LabelControl27.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        LabelControl27.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl27.Location = New Point(181, 27)
        LabelControl27.Name = "LabelControl27"
        LabelControl27.Size = New Size(64, 29)
        LabelControl27.TabIndex = 10
        LabelControl27.Text = "Exchange Rate"
        ' 
        ' LabelControl28
        ' 
        LabelControl28.Location = New Point(12, 104)
        LabelControl28.Name = "LabelControl28"
        LabelControl28.Size = New Size(22, 13)
        LabelControl28.TabIndex = 11
        LabelControl28.Text = "Cost"
        ' 
        ' LabelControl29
        ' 
        LabelControl29.Location = New Point(12, 28)
        LabelControl29.Name = "LabelControl29"
        LabelControl29.Size = New Size(42, 13)
        LabelControl29.TabIndex = 7
        LabelControl29.Text = "Quantity"
        ' 
        ' UcRPDEVDealEntryScr
        ' 
        AutoScaleDimensions = New SizeF(7F, 16F)
        AutoScaleMode = AutoScaleMode.Font
        Controls.Add(PanelDeal)
        Margin = New Padding(3, 4, 3, 4)
        Name = "UcRPDEVDealEntryScr"
        Size = New Size(1570, 718)
        CType(ChkDelete, ComponentModel.ISupportInitialize).EndInit()
        CType(GridView1, ComponentModel.ISupportInitialize).EndInit()
        CType(PanelDeal, ComponentModel.ISupportInitialize).EndInit()
        PanelDeal.ResumeLayout(False)
        CType(grdMain, ComponentModel.ISupportInitialize).EndInit()
        CType(grdVTrn, ComponentModel.ISupportInitialize).EndInit()
        CType(PanelControl5, ComponentModel.ISupportInitialize).EndInit()
        PanelControl5.ResumeLayout(False)
        CType(PanelControl7, ComponentModel.ISupportInitialize).EndInit()
        PanelControl7.ResumeLayout(False)
        CType(GroupControl1, ComponentModel.ISupportInitialize).EndInit()
        GroupControl1.ResumeLayout(False)
        GroupControl1.PerformLayout()
        CType(txtMasterBuyID.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(GrpCalc, ComponentModel.ISupportInitialize).EndInit()
        GrpCalc.ResumeLayout(False)
        GrpCalc.PerformLayout()
        CType(CalcLimit.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(CalcNet.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(CalcGross.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(CalcCost.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(txtTrnID.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(GrpTran, ComponentModel.ISupportInitialize).EndInit()
        GrpTran.ResumeLayout(False)
        GrpTran.PerformLayout()
        CType(CalcDefZero.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(CType(cmbFundCode, DevExpress.XtraEditors.LookUpEdit).Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(dtpAccDate.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).EndInit()
        CType(dtpAccDate.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(CType(cmbBrokerCode, DevExpress.XtraEditors.LookUpEdit).Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(dtpSettDate.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).EndInit()
        CType(dtpSettDate.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(dtpTradeDate.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).EndInit()
        CType(dtpTradeDate.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(TabType, ComponentModel.ISupportInitialize).EndInit()
        TabType.ResumeLayout(False)
        TPDCF.ResumeLayout(False)
        TPDCF.PerformLayout()
        CType(CalcCalcProfit.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(CalcCFWSPrice.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(PanelControl1, ComponentModel.ISupportInitialize).EndInit()
        PanelControl1.ResumeLayout(False)
        CType(RadioCFLongShort.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(CalcCFCustodianFeeCC.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(CType(cmbCFStockCode, DevExpress.XtraEditors.LookUpEdit).Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(CalcCFStampDuty.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(RadioCFTrnCode.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(CalcCFClearingFee.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(dtpCFMaturityDate.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).EndInit()
        CType(dtpCFMaturityDate.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(CalcCFBrokerage.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(CalcCFUnitFaceValue.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(CalcCFCostPrice.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(CalcCFOpenPrice.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(CalcCFExRate.Properties, ComponentModel.ISupportInitialize).EndInit()
        TPDFA.ResumeLayout(False)
        TPDFA.PerformLayout()
        CType(PanelControl2, ComponentModel.ISupportInitialize).EndInit()
        PanelControl2.ResumeLayout(False)
        CType(RadioFALongShort.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(CalcFACust.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(CalcFAStamp.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(CalcFAClearing.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(CalcFABrokerage.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(CalcFAExRate.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(calcFAUnitFaceValue.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(CalcFACostPrice.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(CalcFAOpenPrice.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(CType(cmbFAStockCode, DevExpress.XtraEditors.LookUpEdit).Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(RadioFATrnCode.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(dtpFAMaturityDate.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).EndInit()
        CType(dtpFAMaturityDate.Properties, ComponentModel.ISupportInitialize).EndInit()
        TPDLN.ResumeLayout(False)
        TPDLN.PerformLayout()
        CType(PanelControl3, ComponentModel.ISupportInitialize).EndInit()
        PanelControl3.ResumeLayout(False)
        CType(CalcLNCustodian.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(CType(cmbLNStockCode, DevExpress.XtraEditors.LookUpEdit).Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(CalcLNStamp.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(RadioLNTrnCode.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(CalcLNClearing.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(dtpLNMaturityDate.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).EndInit()
        CType(dtpLNMaturityDate.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(CalcLNBrokerage.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(CalcLNUnitFaceValue.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(CalcLNCostPrice.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(CalcLNExRate.Properties, ComponentModel.ISupportInitialize).EndInit()
        TPDOP.ResumeLayout(False)
        TPDOP.PerformLayout()
        CType(RadioOPDType.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(CalcOPStrikePrice.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(CalcOPFloorValue.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(CalcOPCapValue.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(CType(cmbOPUnderlyingAsset, DevExpress.XtraEditors.LookUpEdit).Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(RadioOPCallPut.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(CalcOPWSPrice.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(CalcOPCalcProfit.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(CalcOPCostPrice.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(RadioOPLongShort.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(PanelControl4, ComponentModel.ISupportInitialize).EndInit()
        PanelControl4.ResumeLayout(False)
        CType(CalcOPCustodian.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(CType(cmbOPStockCode, DevExpress.XtraEditors.LookUpEdit).Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(CalcOPStamp.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(RadioOPTrnCode.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(CalcOPClearing.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(dtpOPMaturityDate.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).EndInit()
        CType(dtpOPMaturityDate.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(CalcOPBrokerage.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(CalcOPUnitFaceValue.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(CalcOPOpenPrice.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(CalcOPExRate.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(CmbOPDigitalBarrier.Properties, ComponentModel.ISupportInitialize).EndInit()
        TPIRS.ResumeLayout(False)
        TPIRS.PerformLayout()
        CType(grdCashFlow, ComponentModel.ISupportInitialize).EndInit()
        CType(GridView2, ComponentModel.ISupportInitialize).EndInit()
        CType(CalcRSExRate.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(CType(cmbRSCPCode, DevExpress.XtraEditors.LookUpEdit).Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(CalcRSFloatRate.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(CalcRSFixRate.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(PanelControl6, ComponentModel.ISupportInitialize).EndInit()
        PanelControl6.ResumeLayout(False)
        CType(RadioRSLongShort.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(CType(cmbRSStockCode, DevExpress.XtraEditors.LookUpEdit).Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(RadioRSTrnCode.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(dtpRSMaturityDate.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).EndInit()
        CType(dtpRSMaturityDate.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(CalcRSUnitFaceValue.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(DxCF, ComponentModel.ISupportInitialize).EndInit()
        CType(DxGeneral, ComponentModel.ISupportInitialize).EndInit()
        CType(DxFA, ComponentModel.ISupportInitialize).EndInit()
        CType(DxLN, ComponentModel.ISupportInitialize).EndInit()
        CType(DxOP, ComponentModel.ISupportInitialize).EndInit()
        CType(DxCFDO, ComponentModel.ISupportInitialize).EndInit()
        CType(DxCFDC, ComponentModel.ISupportInitialize).EndInit()
        CType(DxFADO, ComponentModel.ISupportInitialize).EndInit()
        CType(DxRS, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub

End Class
