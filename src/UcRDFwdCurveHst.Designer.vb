<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcRDFwdCurveHst
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SuperToolTip33 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem33 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem17 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip34 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem34 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem18 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule15 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip35 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem35 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem19 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule16 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule17 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip36 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem36 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem20 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.gcFwdCurveHst = New DevExpress.XtraEditors.GroupControl()
        Me.btnClear = New DevExpress.XtraEditors.SimpleButton()
        Me.btnImport = New DevExpress.XtraEditors.SimpleButton()
        Me.lblSource = New DevExpress.XtraEditors.LabelControl()
        Me.CMBSource = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.BtnSearch = New DevExpress.XtraEditors.SimpleButton()
        Me.CmbCurrencyPair = New FendarenControls.FendarenLookUpEdit()
        Me.lblCurrencyPair = New DevExpress.XtraEditors.LabelControl()
        Me.dtValueDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblValueDate = New DevExpress.XtraEditors.LabelControl()
        Me.gvFwdCurveHst = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ValueDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CurrencyPair = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Day = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Source = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Bid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Offer = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BidCPDelta = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BidSLDelta = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.OfferCPDelta = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.OfferSLDelta = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.dvpFwdCurveHst = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.gcFwdCurveHst, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcFwdCurveHst.SuspendLayout()
        CType(Me.CMBSource.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbCurrencyPair.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtValueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtValueDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvFwdCurveHst, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpFwdCurveHst, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'gcFwdCurveHst
        '
        Me.gcFwdCurveHst.Controls.Add(Me.btnClear)
        Me.gcFwdCurveHst.Controls.Add(Me.btnImport)
        Me.gcFwdCurveHst.Controls.Add(Me.lblSource)
        Me.gcFwdCurveHst.Controls.Add(Me.CMBSource)
        Me.gcFwdCurveHst.Controls.Add(Me.BtnSearch)
        Me.gcFwdCurveHst.Controls.Add(Me.CmbCurrencyPair)
        Me.gcFwdCurveHst.Controls.Add(Me.lblCurrencyPair)
        Me.gcFwdCurveHst.Controls.Add(Me.dtValueDate)
        Me.gcFwdCurveHst.Controls.Add(Me.lblValueDate)
        Me.gcFwdCurveHst.Dock = System.Windows.Forms.DockStyle.Top
        Me.gcFwdCurveHst.Location = New System.Drawing.Point(0, 0)
        Me.gcFwdCurveHst.Name = "gcFwdCurveHst"
        Me.gcFwdCurveHst.Size = New System.Drawing.Size(1212, 145)
        Me.gcFwdCurveHst.TabIndex = 0
        Me.gcFwdCurveHst.Text = "gcFwdCurveHst"
        '
        'btnClear
        '
        Me.btnClear.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClear.ImageOptions.Image = My.Resources.Resources.Fendaren_Clear
        Me.btnClear.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnClear.Location = New System.Drawing.Point(1074, 45)
        Me.btnClear.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(117, 69)
        ToolTipTitleItem33.Text = "Import" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem17.LeftIndent = 6
        ToolTipItem17.Text = "Click To Import Data from Excel."
        SuperToolTip33.Items.Add(ToolTipTitleItem33)
        SuperToolTip33.Items.Add(ToolTipItem17)
        Me.btnClear.SuperTip = SuperToolTip33
        Me.btnClear.TabIndex = 5
        Me.btnClear.Text = "Clear"
        '
        'btnImport
        '
        Me.btnImport.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnImport.ImageOptions.Image = My.Resources.Resources.Fendaren_Import
        Me.btnImport.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnImport.Location = New System.Drawing.Point(828, 45)
        Me.btnImport.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnImport.Name = "btnImport"
        Me.btnImport.Size = New System.Drawing.Size(117, 69)
        ToolTipTitleItem34.Text = "Import" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem18.LeftIndent = 6
        ToolTipItem18.Text = "Click To Import Data from Excel."
        SuperToolTip34.Items.Add(ToolTipTitleItem34)
        SuperToolTip34.Items.Add(ToolTipItem18)
        Me.btnImport.SuperTip = SuperToolTip34
        Me.btnImport.TabIndex = 3
        Me.btnImport.Text = "Import"
        '
        'lblSource
        '
        Me.lblSource.Location = New System.Drawing.Point(24, 113)
        Me.lblSource.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblSource.Name = "lblSource"
        Me.lblSource.Size = New System.Drawing.Size(53, 16)
        Me.lblSource.TabIndex = 14
        Me.lblSource.Text = "lblSource"
        '
        'CMBSource
        '
        Me.CMBSource.Location = New System.Drawing.Point(191, 110)
        Me.CMBSource.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CMBSource.Name = "CMBSource"
        Me.CMBSource.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CMBSource.Properties.Appearance.Options.UseBackColor = True
        Me.CMBSource.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.CMBSource.Properties.Items.AddRange(New Object() {"1", "2", "3", "4", "5"})
        Me.CMBSource.Size = New System.Drawing.Size(175, 22)
        Me.CMBSource.TabIndex = 2
        ConditionValidationRule15.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule15.ErrorText = "This value is not valid"
        Me.dvpFwdCurveHst.SetValidationRule(Me.CMBSource, ConditionValidationRule15)
        '
        'BtnSearch
        '
        Me.BtnSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnSearch.ImageOptions.Image = My.Resources.Resources.Fendaren_Search
        Me.BtnSearch.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnSearch.Location = New System.Drawing.Point(951, 45)
        Me.BtnSearch.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnSearch.Name = "BtnSearch"
        Me.BtnSearch.Size = New System.Drawing.Size(117, 69)
        ToolTipTitleItem35.Text = "Search" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem19.LeftIndent = 6
        ToolTipItem19.Text = "Click To Search and List Price Data By Selected Date Range."
        SuperToolTip35.Items.Add(ToolTipTitleItem35)
        SuperToolTip35.Items.Add(ToolTipItem19)
        Me.BtnSearch.SuperTip = SuperToolTip35
        Me.BtnSearch.TabIndex = 4
        Me.BtnSearch.Text = "S&earch"
        '
        'CmbCurrencyPair
        '
        Me.CmbCurrencyPair.Location = New System.Drawing.Point(191, 75)
        Me.CmbCurrencyPair.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbCurrencyPair.Name = "CmbCurrencyPair"
        Me.CmbCurrencyPair.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbCurrencyPair.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCurrencyPair.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.OK)})
        Me.CmbCurrencyPair.Properties.DropDownRows = 8
        Me.CmbCurrencyPair.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbCurrencyPair.Properties.HotTrackItems = False
        Me.CmbCurrencyPair.Properties.NullText = ""
        Me.CmbCurrencyPair.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbCurrencyPair.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbCurrencyPair.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbCurrencyPair.Size = New System.Drawing.Size(175, 22)
        Me.CmbCurrencyPair.TabIndex = 1
        ConditionValidationRule16.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule16.ErrorText = "This value is not valid"
        Me.dvpFwdCurveHst.SetValidationRule(Me.CmbCurrencyPair, ConditionValidationRule16)
        '
        'lblCurrencyPair
        '
        Me.lblCurrencyPair.Location = New System.Drawing.Point(24, 81)
        Me.lblCurrencyPair.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblCurrencyPair.Name = "lblCurrencyPair"
        Me.lblCurrencyPair.Size = New System.Drawing.Size(86, 16)
        Me.lblCurrencyPair.TabIndex = 10
        Me.lblCurrencyPair.Text = "lblCurrencyPair"
        '
        'dtValueDate
        '
        Me.dtValueDate.EditValue = Nothing
        Me.dtValueDate.Location = New System.Drawing.Point(191, 42)
        Me.dtValueDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtValueDate.Name = "dtValueDate"
        Me.dtValueDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtValueDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtValueDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.dtValueDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtValueDate.Size = New System.Drawing.Size(175, 22)
        Me.dtValueDate.TabIndex = 0
        ConditionValidationRule17.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule17.ErrorText = "This value is not valid"
        Me.dvpFwdCurveHst.SetValidationRule(Me.dtValueDate, ConditionValidationRule17)
        '
        'lblValueDate
        '
        Me.lblValueDate.Location = New System.Drawing.Point(24, 48)
        Me.lblValueDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblValueDate.Name = "lblValueDate"
        Me.lblValueDate.Size = New System.Drawing.Size(71, 16)
        Me.lblValueDate.TabIndex = 8
        Me.lblValueDate.Text = "lblValueDate"
        '
        'gvFwdCurveHst
        '
        Me.gvFwdCurveHst.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gvFwdCurveHst.Location = New System.Drawing.Point(0, 145)
        Me.gvFwdCurveHst.MainView = Me.GridView1
        Me.gvFwdCurveHst.Name = "gvFwdCurveHst"
        Me.gvFwdCurveHst.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.gvFwdCurveHst.Size = New System.Drawing.Size(1212, 301)
        Me.gvFwdCurveHst.TabIndex = 6
        Me.gvFwdCurveHst.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ValueDate, Me.CurrencyPair, Me.GC, Me.Day, Me.Source, Me.Bid, Me.Offer, Me.BidCPDelta, Me.BidSLDelta, Me.OfferCPDelta, Me.OfferSLDelta})
        Me.GridView1.GridControl = Me.gvFwdCurveHst
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsCustomization.AllowSort = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'ValueDate
        '
        Me.ValueDate.Caption = "Value Date"
        Me.ValueDate.FieldName = "ValueDate"
        Me.ValueDate.Name = "ValueDate"
        Me.ValueDate.Visible = True
        Me.ValueDate.VisibleIndex = 0
        '
        'CurrencyPair
        '
        Me.CurrencyPair.Caption = "Currency Pair"
        Me.CurrencyPair.FieldName = "CurrencyPair"
        Me.CurrencyPair.Name = "CurrencyPair"
        Me.CurrencyPair.Visible = True
        Me.CurrencyPair.VisibleIndex = 1
        '
        'GC
        '
        Me.GC.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GC.AppearanceCell.Options.UseBackColor = True
        Me.GC.AppearanceCell.Options.UseTextOptions = True
        Me.GC.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GC.Caption = "Tenor"
        Me.GC.DisplayFormat.FormatString = "{0:n}"
        Me.GC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GC.FieldName = "GC"
        Me.GC.Name = "GC"
        Me.GC.Visible = True
        Me.GC.VisibleIndex = 2
        '
        'Day
        '
        Me.Day.AppearanceCell.BackColor = System.Drawing.Color.White
        Me.Day.AppearanceCell.Options.UseBackColor = True
        Me.Day.Caption = "Day"
        Me.Day.FieldName = "Day"
        Me.Day.Name = "Day"
        Me.Day.OptionsColumn.AllowEdit = False
        Me.Day.Visible = True
        Me.Day.VisibleIndex = 3
        '
        'Source
        '
        Me.Source.Caption = "Source"
        Me.Source.FieldName = "Source"
        Me.Source.Name = "Source"
        Me.Source.Visible = True
        Me.Source.VisibleIndex = 4
        '
        'Bid
        '
        Me.Bid.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Bid.AppearanceCell.Options.UseBackColor = True
        Me.Bid.Caption = "Bid"
        Me.Bid.FieldName = "Bid"
        Me.Bid.Name = "Bid"
        Me.Bid.Visible = True
        Me.Bid.VisibleIndex = 5
        '
        'Offer
        '
        Me.Offer.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Offer.AppearanceCell.Options.UseBackColor = True
        Me.Offer.Caption = "Offer"
        Me.Offer.FieldName = "Offer"
        Me.Offer.Name = "Offer"
        Me.Offer.Visible = True
        Me.Offer.VisibleIndex = 6
        '
        'BidCPDelta
        '
        Me.BidCPDelta.Caption = "Bid CP Delta"
        Me.BidCPDelta.DisplayFormat.FormatString = "#,##0.00000000;(#,##0.00000000);0.00000000"
        Me.BidCPDelta.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BidCPDelta.FieldName = "BidCPDelta"
        Me.BidCPDelta.Name = "BidCPDelta"
        Me.BidCPDelta.Visible = True
        Me.BidCPDelta.VisibleIndex = 7
        '
        'BidSLDelta
        '
        Me.BidSLDelta.Caption = "Bid SL Delta"
        Me.BidSLDelta.DisplayFormat.FormatString = "#,##0.00000000;(#,##0.00000000);0.00000000"
        Me.BidSLDelta.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BidSLDelta.FieldName = "BidSLDelta"
        Me.BidSLDelta.Name = "BidSLDelta"
        Me.BidSLDelta.Visible = True
        Me.BidSLDelta.VisibleIndex = 8
        '
        'OfferCPDelta
        '
        Me.OfferCPDelta.Caption = "Offer CP Delta"
        Me.OfferCPDelta.DisplayFormat.FormatString = "#,##0.00000000;(#,##0.00000000);0.00000000"
        Me.OfferCPDelta.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.OfferCPDelta.FieldName = "OfferCPDelta"
        Me.OfferCPDelta.Name = "OfferCPDelta"
        Me.OfferCPDelta.Visible = True
        Me.OfferCPDelta.VisibleIndex = 9
        '
        'OfferSLDelta
        '
        Me.OfferSLDelta.Caption = "Offer SL Delta"
        Me.OfferSLDelta.DisplayFormat.FormatString = "#,##0.00000000;(#,##0.00000000);0.00000000"
        Me.OfferSLDelta.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.OfferSLDelta.FieldName = "OfferSLDelta"
        Me.OfferSLDelta.Name = "OfferSLDelta"
        Me.OfferSLDelta.Visible = True
        Me.OfferSLDelta.VisibleIndex = 10
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.BtnSave)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 446)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1212, 75)
        Me.PanelControl1.TabIndex = 3
        '
        'BtnSave
        '
        Me.BtnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnSave.ImageOptions.Image = My.Resources.Resources.Fendaren_Save
        Me.BtnSave.Location = New System.Drawing.Point(1074, 8)
        Me.BtnSave.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(117, 61)
        ToolTipTitleItem36.Text = "Save"
        ToolTipItem20.LeftIndent = 6
        ToolTipItem20.Text = "Click To Save Current Price Upload Source."
        SuperToolTip36.Items.Add(ToolTipTitleItem36)
        SuperToolTip36.Items.Add(ToolTipItem20)
        Me.BtnSave.SuperTip = SuperToolTip36
        Me.BtnSave.TabIndex = 7
        Me.BtnSave.Text = "&Save"
        '
        'UcRDFwdCurveHst
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.gvFwdCurveHst)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.gcFwdCurveHst)
        Me.Name = "UcRDFwdCurveHst"
        Me.Size = New System.Drawing.Size(1212, 521)
        CType(Me.gcFwdCurveHst, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcFwdCurveHst.ResumeLayout(False)
        Me.gcFwdCurveHst.PerformLayout()
        CType(Me.CMBSource.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbCurrencyPair.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtValueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtValueDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvFwdCurveHst, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpFwdCurveHst, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents gcFwdCurveHst As DevExpress.XtraEditors.GroupControl
    Friend WithEvents gvFwdCurveHst As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lblValueDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtValueDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblCurrencyPair As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbCurrencyPair As FendarenControls.FendarenLookUpEdit
    Friend WithEvents Day As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BidCPDelta As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BidSLDelta As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BtnSearch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dvpFwdCurveHst As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblSource As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CMBSource As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents Bid As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Offer As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents OfferCPDelta As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents OfferSLDelta As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnImport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ValueDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CurrencyPair As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Source As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnClear As DevExpress.XtraEditors.SimpleButton

End Class
