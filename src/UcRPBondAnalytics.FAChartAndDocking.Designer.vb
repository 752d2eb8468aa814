Partial Class UcRPBondAnalytics
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRPBondAnalytics))
        Dim GridFormatRule19 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleExpression25 As DevExpress.XtraEditors.FormatConditionRuleExpression = New DevExpress.XtraEditors.FormatConditionRuleExpression()
        Dim GridFormatRule20 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleExpression26 As DevExpress.XtraEditors.FormatConditionRuleExpression = New DevExpress.XtraEditors.FormatConditionRuleExpression()
        Dim CustomHeaderButtonImageOptions4 As DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions = New DevExpress.XtraBars.Docking.CustomHeaderButtonImageOptions()
        GridFormatRule19.Column = Me.gccFA2T1
        GridFormatRule19.ColumnApplyTo = Me.gccFA2T1
        GridFormatRule19.Name = "Format0"
        FormatConditionRuleExpression25.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        FormatConditionRuleExpression25.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        FormatConditionRuleExpression25.Appearance.Options.UseFont = True
        FormatConditionRuleExpression25.Appearance.Options.UseForeColor = True
        FormatConditionRuleExpression25.Expression = "[PercMVNAV] <> [T1]"
        GridFormatRule19.Rule = FormatConditionRuleExpression25
        GridFormatRule20.Name = "Format1"
        FormatConditionRuleExpression26.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        FormatConditionRuleExpression26.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        FormatConditionRuleExpression26.Appearance.Options.UseFont = True
        FormatConditionRuleExpression26.Appearance.Options.UseForeColor = True
        FormatConditionRuleExpression26.Expression = "[PercMVNAV] <> [T2]"
        GridFormatRule20.Rule = FormatConditionRuleExpression26
        Me.gvFA2.FormatRules.Add(GridFormatRule19)
        Me.gvFA2.FormatRules.Add(GridFormatRule20)
        Me.gvFA2.GridControl = Me.gcFA2
        Me.gvFA2.Name = "gvFA2"
        Me.gvFA2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvFA2.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvFA2.OptionsView.ColumnAutoWidth = False
        Me.gvFA2.OptionsView.EnableAppearanceEvenRow = True
        Me.gvFA2.OptionsView.ShowFooter = True
        Me.gvFA2.OptionsView.ShowGroupPanel = False
        '
        'gccFA2Items
        '
        Me.gccFA2Items.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gccFA2Items.AppearanceCell.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.gccFA2Items.AppearanceCell.Options.UseFont = True
        Me.gccFA2Items.AppearanceCell.Options.UseForeColor = True
        Me.gccFA2Items.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gccFA2Items.AppearanceHeader.Options.UseFont = True
        Me.gccFA2Items.Caption = "gccFA2Items"
        Me.gccFA2Items.FieldName = "Rating"
        Me.gccFA2Items.Name = "gccFA2Items"
        Me.gccFA2Items.OptionsColumn.AllowEdit = False
        Me.gccFA2Items.OptionsColumn.ReadOnly = True
        Me.gccFA2Items.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "StockCurrency", "Total")})
        Me.gccFA2Items.Visible = True
        Me.gccFA2Items.VisibleIndex = 0
        Me.gccFA2Items.Width = 130
        '
        'gccFA2Fund
        '
        Me.gccFA2Fund.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gccFA2Fund.AppearanceHeader.Options.UseFont = True
        Me.gccFA2Fund.AppearanceHeader.Options.UseTextOptions = True
        Me.gccFA2Fund.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gccFA2Fund.Caption = "gccFA2Fund"
        Me.gccFA2Fund.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00)%;     -"
        Me.gccFA2Fund.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccFA2Fund.FieldName = "PercMVNAV"
        Me.gccFA2Fund.Name = "gccFA2Fund"
        Me.gccFA2Fund.OptionsColumn.AllowEdit = False
        Me.gccFA2Fund.OptionsColumn.FixedWidth = True
        Me.gccFA2Fund.OptionsColumn.ReadOnly = True
        Me.gccFA2Fund.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom, "PercMVNAV", "{0:#,##0.00%;(#,##0.00)%;     -}")})
        Me.gccFA2Fund.Visible = True
        Me.gccFA2Fund.VisibleIndex = 1
        Me.gccFA2Fund.Width = 70
        '
        'dpFA2C
        '
        Me.dpFA2C.Controls.Add(Me.DockPanel5_Container)
        CustomHeaderButtonImageOptions4.Image = CType(resources.GetObject("CustomHeaderButtonImageOptions4.Image"), System.Drawing.Image)
        Me.dpFA2C.CustomHeaderButtons.AddRange(New DevExpress.XtraBars.Docking2010.IButton() {New DevExpress.XtraBars.Docking.CustomHeaderButton("Preview", False, CustomHeaderButtonImageOptions4)})
        Me.dpFA2C.Dock = DevExpress.XtraBars.Docking.DockingStyle.Right
        Me.dpFA2C.ID = New System.Guid("337ecf2e-7dae-4f17-9206-d55505251d4d")
        Me.dpFA2C.Location = New System.Drawing.Point(4, 28)
        Me.dpFA2C.Name = "dpFA2C"
        Me.dpFA2C.Options.ShowMaximizeButton = False
        Me.dpFA2C.OriginalSize = New System.Drawing.Size(179, 174)
        Me.dpFA2C.Size = New System.Drawing.Size(179, 174)
        Me.dpFA2C.Text = "dpFA2C"
        '
        'DockPanel5_Container
        '
        Me.DockPanel5_Container.Controls.Add(Me.ccFA2)
        Me.DockPanel5_Container.Location = New System.Drawing.Point(0, 0)
        Me.DockPanel5_Container.Name = "DockPanel5_Container"
        Me.DockPanel5_Container.Size = New System.Drawing.Size(179, 174)
        Me.DockPanel5_Container.TabIndex = 0
        '
        'ccFA2
        '
        Me.ccFA2.DataBindings = Nothing
        Me.ccFA2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ccFA2.Legend.Name = "Default Legend"
        Me.ccFA2.Location = New System.Drawing.Point(0, 0)
        Me.ccFA2.Name = "ccFA2"
        Me.ccFA2.SeriesSerializable = New DevExpress.XtraCharts.Series(-1) {}
        Me.ccFA2.Size = New System.Drawing.Size(179, 174)
        Me.ccFA2.TabIndex = 30
        '
        'docmBA
        '
        Me.docmBA.ContainerControl = Me
        Me.docmBA.View = Me.TabbedView1
        Me.docmBA.ViewCollection.AddRange(New DevExpress.XtraBars.Docking2010.Views.BaseView() {Me.TabbedView1})
        '
        'TabbedView1
        '
        Me.TabbedView1.RootContainer.Element = Nothing
        '
        'UcRPBondAnalytics
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.panelContainer1)
        Me.Controls.Add(Me.panelContainer2)
        Me.Controls.Add(Me.dpBAMeasure)
        Me.Controls.Add(Me.panelContainer4)
        Me.Controls.Add(Me.dpFundDetails)
        Me.Controls.Add(Me.tnpFA)
        Me.Name = "UcRPBondAnalytics"
        Me.Size = New System.Drawing.Size(1723, 726)
        CType(Me.txtEditNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tnpFA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dmBA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dpFundDetails.ResumeLayout(False)
        Me.DockPanel1_Container.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.cmbAnalyticID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpSimParam, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSimParam.ResumeLayout(False)
        Me.grpSimParam.PerformLayout()
        CType(Me.cmbBenchmarkCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpStartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpStartDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEndDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelContainer4.ResumeLayout(False)
        Me.panelContainer3.ResumeLayout(False)
        Me.dpBA.ResumeLayout(False)
        Me.ControlContainer1.ResumeLayout(False)
        CType(Me.fpRankDesc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fpRankDesc.ResumeLayout(False)
        Me.fpRankDesc.PerformLayout()
        CType(Me.gcOpType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvOpType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEditPerc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fpOptimise, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fpOptimise.ResumeLayout(False)
        CType(Me.grpOpType, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpOpType.ResumeLayout(False)
        CType(Me.grpOpParam, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpOpParam.ResumeLayout(False)
        Me.grpOpParam.PerformLayout()
        CType(Me.cmbHoldingPeriod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcTargetPerc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fpDeepMining, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fpDeepMining.ResumeLayout(False)
        Me.fpDeepMining.PerformLayout()
        CType(Me.calcDurTolerance.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcTop.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fpStockInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fpStockInfo.ResumeLayout(False)
        Me.fpStockInfo.PerformLayout()
        CType(Me.gcBondSim, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvBondSim, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbStockCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEdittPerc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEditPrice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fpFAItems, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fpFAItems.ResumeLayout(False)
        CType(Me.chkListFAItems, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcCapital, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pcCapital.ResumeLayout(False)
        Me.pcCapital.PerformLayout()
        CType(Me.calcReInvestRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbRoundOpt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCapitalInOut.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dpYC.ResumeLayout(False)
        Me.ControlContainer2.ResumeLayout(False)
        CType(Me.ccYC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelContainer5.ResumeLayout(False)
        Me.dpBHR.ResumeLayout(False)
        Me.ControlContainer4.ResumeLayout(False)
        CType(Me.gcBHR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvBHR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dpDM.ResumeLayout(False)
        Me.ControlContainer5.ResumeLayout(False)
        CType(Me.gcDM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvDM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dpBAMeasure.ResumeLayout(False)
        Me.ControlContainer3.ResumeLayout(False)
        CType(Me.gcBAMeasure, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvBAMeasure, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelContainer2.ResumeLayout(False)
        Me.dpFA1.ResumeLayout(False)
        Me.DockPanel3_Container.ResumeLayout(False)
        CType(Me.gcFA1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvFA1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dpFA1C.ResumeLayout(False)
        Me.DockPanel4_Container.ResumeLayout(False)
        CType(Me.ccFA1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelContainer1.ResumeLayout(False)
        Me.dpFA2.ResumeLayout(False)
        Me.DockPanel2_Container.ResumeLayout(False)
        CType(Me.gcFA2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvFA2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dpFA2C.ResumeLayout(False)
        Me.DockPanel5_Container.ResumeLayout(False)
        CType(Me.ccFA2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.docmBA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvOptimise, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
