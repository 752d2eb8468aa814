<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormCurrencyFwdChgValCode
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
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
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Me.GcFwdTrn = New DevExpress.XtraEditors.GroupControl()
        Me.dtpTradeDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblTradeDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.cmbStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.cmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblFundCode = New DevExpress.XtraEditors.LabelControl()
        Me.btnList = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.gcFWDList = New DevExpress.XtraGrid.GridControl()
        Me.gvTrnList = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccSelect = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccValCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccMasterID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccRefNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccTradeDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccAccDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccMaturityDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccUnit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccRefPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCurrPair = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccHedgeCurr = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccSettleCurr = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.GcFwdTrn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GcFwdTrn.SuspendLayout()
        CType(Me.dtpTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTradeDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.gcFWDList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvTrnList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GcFwdTrn
        '
        Me.GcFwdTrn.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GcFwdTrn.AppearanceCaption.Options.UseFont = True
        Me.GcFwdTrn.Controls.Add(Me.dtpTradeDate)
        Me.GcFwdTrn.Controls.Add(Me.lblTradeDate)
        Me.GcFwdTrn.Controls.Add(Me.lblStockCode)
        Me.GcFwdTrn.Controls.Add(Me.cmbStockCode)
        Me.GcFwdTrn.Controls.Add(Me.cmbFundCode)
        Me.GcFwdTrn.Controls.Add(Me.lblFundCode)
        Me.GcFwdTrn.Controls.Add(Me.btnList)
        Me.GcFwdTrn.Dock = System.Windows.Forms.DockStyle.Top
        Me.GcFwdTrn.Location = New System.Drawing.Point(0, 0)
        Me.GcFwdTrn.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GcFwdTrn.Name = "GcFwdTrn"
        Me.GcFwdTrn.Size = New System.Drawing.Size(998, 145)
        Me.GcFwdTrn.TabIndex = 7
        Me.GcFwdTrn.Text = "GcFwdTrn"
        '
        'dtpTradeDate
        '
        Me.dtpTradeDate.EditValue = Nothing
        Me.dtpTradeDate.Location = New System.Drawing.Point(128, 44)
        Me.dtpTradeDate.Name = "dtpTradeDate"
        Me.dtpTradeDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpTradeDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpTradeDate.Size = New System.Drawing.Size(209, 22)
        Me.dtpTradeDate.TabIndex = 1
        '
        'lblTradeDate
        '
        Me.lblTradeDate.Location = New System.Drawing.Point(32, 47)
        Me.lblTradeDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblTradeDate.Name = "lblTradeDate"
        Me.lblTradeDate.Size = New System.Drawing.Size(73, 16)
        Me.lblTradeDate.TabIndex = 218
        Me.lblTradeDate.Text = "lblTradeDate"
        '
        'lblStockCode
        '
        Me.lblStockCode.Location = New System.Drawing.Point(32, 113)
        Me.lblStockCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblStockCode.Name = "lblStockCode"
        Me.lblStockCode.Size = New System.Drawing.Size(73, 16)
        Me.lblStockCode.TabIndex = 217
        Me.lblStockCode.Text = "lblStockCode"
        '
        'cmbStockCode
        '
        Me.cmbStockCode.Location = New System.Drawing.Point(128, 109)
        Me.cmbStockCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbStockCode.Name = "cmbStockCode"
        Me.cmbStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Search)})
        Me.cmbStockCode.Properties.DropDownRows = 8
        Me.cmbStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbStockCode.Properties.HotTrackItems = False
        Me.cmbStockCode.Properties.NullText = ""
        Me.cmbStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbStockCode.Size = New System.Drawing.Size(209, 22)
        Me.cmbStockCode.TabIndex = 3
        '
        'cmbFundCode
        '
        Me.cmbFundCode.Location = New System.Drawing.Point(128, 76)
        Me.cmbFundCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Search)})
        Me.cmbFundCode.Properties.DropDownRows = 8
        Me.cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFundCode.Properties.HotTrackItems = False
        Me.cmbFundCode.Properties.NullText = ""
        Me.cmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.Size = New System.Drawing.Size(209, 22)
        Me.cmbFundCode.TabIndex = 2
        '
        'lblFundCode
        '
        Me.lblFundCode.Location = New System.Drawing.Point(32, 80)
        Me.lblFundCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblFundCode.Name = "lblFundCode"
        Me.lblFundCode.Size = New System.Drawing.Size(70, 16)
        Me.lblFundCode.TabIndex = 211
        Me.lblFundCode.Text = "lblFundCode"
        '
        'btnList
        '
        Me.btnList.ImageOptions.Image = My.Resources.Resources.Search
        Me.btnList.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnList.Location = New System.Drawing.Point(378, 57)
        Me.btnList.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnList.Name = "btnList"
        Me.btnList.Size = New System.Drawing.Size(114, 74)
        Me.btnList.TabIndex = 4
        Me.btnList.Text = "btnList"
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.btnSave)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 427)
        Me.PanelControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(998, 74)
        Me.PanelControl2.TabIndex = 8
        '
        'btnSave
        '
        Me.btnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSave.ImageOptions.Image = My.Resources.Resources.Edit
        Me.btnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnSave.Location = New System.Drawing.Point(894, 0)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(104, 74)
        Me.btnSave.TabIndex = 6
        Me.btnSave.Text = "btnSave"
        '
        'gcFWDList
        '
        Me.gcFWDList.Dock = System.Windows.Forms.DockStyle.Fill
        '
        '
        '
        Me.gcFWDList.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcFWDList.Location = New System.Drawing.Point(0, 145)
        Me.gcFWDList.MainView = Me.gvTrnList
        Me.gcFWDList.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcFWDList.Name = "gcFWDList"
        Me.gcFWDList.Size = New System.Drawing.Size(998, 282)
        Me.gcFWDList.TabIndex = 7
        Me.gcFWDList.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvTrnList})
        '
        'gvTrnList
        '
        Me.gvTrnList.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccSelect, Me.gccValCode, Me.gccMasterID, Me.gccRefNo, Me.gccFundCode, Me.gccStockCode, Me.gccTradeDate, Me.gccAccDate, Me.gccMaturityDate, Me.gccUnit, Me.gccRefPrice, Me.gccCurrPair, Me.gccHedgeCurr, Me.gccSettleCurr})
        Me.gvTrnList.DetailHeight = 431
        GridFormatRule1.Column = Me.gccUnit
        GridFormatRule1.ColumnApplyTo = Me.gccUnit
        GridFormatRule1.Name = "Format0"
        FormatConditionRuleValue1.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue1.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Less
        FormatConditionRuleValue1.Value1 = New Decimal(New Integer() {0, 0, 0, 0})
        GridFormatRule1.Rule = FormatConditionRuleValue1
        Me.gvTrnList.FormatRules.Add(GridFormatRule1)
        Me.gvTrnList.GridControl = Me.gcFWDList
        Me.gvTrnList.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.gvTrnList.Name = "gvTrnList"
        Me.gvTrnList.OptionsView.BestFitMaxRowCount = 1
        Me.gvTrnList.OptionsView.ColumnAutoWidth = False
        Me.gvTrnList.OptionsView.ShowGroupPanel = False
        Me.gvTrnList.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        '
        'gccSelect
        '
        Me.gccSelect.Caption = "gccSelect"
        Me.gccSelect.FieldName = "Select"
        Me.gccSelect.MinWidth = 25
        Me.gccSelect.Name = "gccSelect"
        Me.gccSelect.Visible = True
        Me.gccSelect.VisibleIndex = 0
        Me.gccSelect.Width = 94
        '
        'gccValCode
        '
        Me.gccValCode.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccValCode.AppearanceCell.Options.UseBackColor = True
        Me.gccValCode.Caption = "gccValCode"
        Me.gccValCode.FieldName = "ValCode"
        Me.gccValCode.MinWidth = 25
        Me.gccValCode.Name = "gccValCode"
        Me.gccValCode.Visible = True
        Me.gccValCode.VisibleIndex = 1
        Me.gccValCode.Width = 94
        '
        'gccMasterID
        '
        Me.gccMasterID.Caption = "gccMasterID"
        Me.gccMasterID.FieldName = "qMasterID"
        Me.gccMasterID.MinWidth = 25
        Me.gccMasterID.Name = "gccMasterID"
        Me.gccMasterID.OptionsColumn.ReadOnly = True
        Me.gccMasterID.Visible = True
        Me.gccMasterID.VisibleIndex = 2
        Me.gccMasterID.Width = 94
        '
        'gccRefNo
        '
        Me.gccRefNo.Caption = "gccRefNo"
        Me.gccRefNo.FieldName = "qVoucherID"
        Me.gccRefNo.MinWidth = 25
        Me.gccRefNo.Name = "gccRefNo"
        Me.gccRefNo.OptionsColumn.ReadOnly = True
        Me.gccRefNo.Visible = True
        Me.gccRefNo.VisibleIndex = 3
        Me.gccRefNo.Width = 94
        '
        'gccFundCode
        '
        Me.gccFundCode.Caption = "gccFundCode"
        Me.gccFundCode.FieldName = "qFundCode"
        Me.gccFundCode.MinWidth = 25
        Me.gccFundCode.Name = "gccFundCode"
        Me.gccFundCode.OptionsColumn.ReadOnly = True
        Me.gccFundCode.Visible = True
        Me.gccFundCode.VisibleIndex = 4
        Me.gccFundCode.Width = 94
        '
        'gccStockCode
        '
        Me.gccStockCode.Caption = "gccStockCode"
        Me.gccStockCode.FieldName = "qStockCode"
        Me.gccStockCode.MinWidth = 25
        Me.gccStockCode.Name = "gccStockCode"
        Me.gccStockCode.OptionsColumn.ReadOnly = True
        Me.gccStockCode.Visible = True
        Me.gccStockCode.VisibleIndex = 5
        Me.gccStockCode.Width = 94
        '
        'gccTradeDate
        '
        Me.gccTradeDate.Caption = "gccTradeDate"
        Me.gccTradeDate.FieldName = "TradeDate"
        Me.gccTradeDate.MinWidth = 25
        Me.gccTradeDate.Name = "gccTradeDate"
        Me.gccTradeDate.OptionsColumn.ReadOnly = True
        Me.gccTradeDate.Visible = True
        Me.gccTradeDate.VisibleIndex = 6
        Me.gccTradeDate.Width = 94
        '
        'gccAccDate
        '
        Me.gccAccDate.Caption = "gccAccDate"
        Me.gccAccDate.FieldName = "AccDate"
        Me.gccAccDate.MinWidth = 25
        Me.gccAccDate.Name = "gccAccDate"
        Me.gccAccDate.Visible = True
        Me.gccAccDate.VisibleIndex = 7
        Me.gccAccDate.Width = 94
        '
        'gccMaturityDate
        '
        Me.gccMaturityDate.Caption = "gccMaturityDate"
        Me.gccMaturityDate.FieldName = "MaturityDate"
        Me.gccMaturityDate.MinWidth = 25
        Me.gccMaturityDate.Name = "gccMaturityDate"
        Me.gccMaturityDate.OptionsColumn.ReadOnly = True
        Me.gccMaturityDate.Visible = True
        Me.gccMaturityDate.VisibleIndex = 8
        Me.gccMaturityDate.Width = 94
        '
        'gccUnit
        '
        Me.gccUnit.Caption = "gccUnit"
        Me.gccUnit.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccUnit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccUnit.FieldName = "UnitFaceValue"
        Me.gccUnit.MinWidth = 25
        Me.gccUnit.Name = "gccUnit"
        Me.gccUnit.OptionsColumn.ReadOnly = True
        Me.gccUnit.Visible = True
        Me.gccUnit.VisibleIndex = 9
        Me.gccUnit.Width = 94
        '
        'gccRefPrice
        '
        Me.gccRefPrice.Caption = "gccRefPrice"
        Me.gccRefPrice.FieldName = "fTranRefPrice"
        Me.gccRefPrice.MinWidth = 25
        Me.gccRefPrice.Name = "gccRefPrice"
        Me.gccRefPrice.OptionsColumn.ReadOnly = True
        Me.gccRefPrice.Visible = True
        Me.gccRefPrice.VisibleIndex = 10
        Me.gccRefPrice.Width = 94
        '
        'gccCurrPair
        '
        Me.gccCurrPair.Caption = "gccCurrPair"
        Me.gccCurrPair.FieldName = "qCurrencyPair"
        Me.gccCurrPair.MinWidth = 25
        Me.gccCurrPair.Name = "gccCurrPair"
        Me.gccCurrPair.OptionsColumn.ReadOnly = True
        Me.gccCurrPair.Visible = True
        Me.gccCurrPair.VisibleIndex = 11
        Me.gccCurrPair.Width = 94
        '
        'gccHedgeCurr
        '
        Me.gccHedgeCurr.Caption = "gccHedgeCurr"
        Me.gccHedgeCurr.FieldName = "qCurrencyCode"
        Me.gccHedgeCurr.MinWidth = 25
        Me.gccHedgeCurr.Name = "gccHedgeCurr"
        Me.gccHedgeCurr.OptionsColumn.ReadOnly = True
        Me.gccHedgeCurr.Visible = True
        Me.gccHedgeCurr.VisibleIndex = 12
        Me.gccHedgeCurr.Width = 94
        '
        'gccSettleCurr
        '
        Me.gccSettleCurr.Caption = "gccSettleCurr"
        Me.gccSettleCurr.FieldName = "qFloatCurrency"
        Me.gccSettleCurr.MinWidth = 25
        Me.gccSettleCurr.Name = "gccSettleCurr"
        Me.gccSettleCurr.OptionsColumn.ReadOnly = True
        Me.gccSettleCurr.Visible = True
        Me.gccSettleCurr.VisibleIndex = 13
        Me.gccSettleCurr.Width = 94
        '
        'FormCurrencyFwdChgValCode
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(998, 501)
        Me.Controls.Add(Me.gcFWDList)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.GcFwdTrn)
        Me.Name = "FormCurrencyFwdChgValCode"
        Me.Text = "FormCurrencyFwdChgValCode"
        CType(Me.GcFwdTrn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GcFwdTrn.ResumeLayout(False)
        Me.GcFwdTrn.PerformLayout()
        CType(Me.dtpTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpTradeDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.gcFWDList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvTrnList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GcFwdTrn As DevExpress.XtraEditors.GroupControl
    Friend WithEvents dtpTradeDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblTradeDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblStockCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbStockCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents cmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblFundCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnList As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gcFWDList As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvTrnList As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gccSelect As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccValCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccMasterID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccRefNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccTradeDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccAccDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccMaturityDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccUnit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccRefPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCurrPair As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccHedgeCurr As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccSettleCurr As DevExpress.XtraGrid.Columns.GridColumn
End Class
