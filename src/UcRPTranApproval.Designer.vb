<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class UcRPTranApproval
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRPTranApproval))
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Me.GvColApproved = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PnFooter = New DevExpress.XtraEditors.PanelControl()
        Me.PnOtherFunction = New DevExpress.XtraEditors.PanelControl()
        Me.BtnDelegate = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnApprovedTran = New DevExpress.XtraEditors.SimpleButton()
        Me.PnSave = New DevExpress.XtraEditors.PanelControl()
        Me.BtnApprove = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnReject = New DevExpress.XtraEditors.SimpleButton()
        Me.PnLimit = New DevExpress.XtraEditors.PanelControl()
        Me.LblLimit2Amt = New DevExpress.XtraEditors.LabelControl()
        Me.LblLimit1Amt = New DevExpress.XtraEditors.LabelControl()
        Me.LblLimit2 = New DevExpress.XtraEditors.LabelControl()
        Me.LblLimit1 = New DevExpress.XtraEditors.LabelControl()
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.CmbCAClass = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LblCategories = New DevExpress.XtraEditors.LabelControl()
        Me.DtBizDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblBizDate = New DevExpress.XtraEditors.LabelControl()
        Me.GridTran = New DevExpress.XtraGrid.GridControl()
        Me.GridViewTran = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GvColAppStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColDealID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColCompanyID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColTrnCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColFundName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColStockName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColOrderQty = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColOrderPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColCPCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColDealer = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColRemark = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColAppCountRequired = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColTradeDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColUploaded = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColExpType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColDealID2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColInvoiceDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColPaymentDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColDesc1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColDesc2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColAccCurr = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColPayCurr = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColMngRebate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColOPE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColSSTGST = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColCashAvailable = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColAgentCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColKeyInBy = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColAgentName = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnFooter.SuspendLayout()
        CType(Me.PnOtherFunction, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnOtherFunction.SuspendLayout()
        CType(Me.PnSave, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnSave.SuspendLayout()
        CType(Me.PnLimit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnLimit.SuspendLayout()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.CmbCAClass.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtBizDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtBizDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridTran, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewTran, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GvColApproved
        '
        Me.GvColApproved.Caption = "GvColApproved"
        Me.GvColApproved.FieldName = "Approved"
        Me.GvColApproved.MinWidth = 23
        Me.GvColApproved.Name = "GvColApproved"
        Me.GvColApproved.OptionsColumn.AllowEdit = False
        Me.GvColApproved.Visible = True
        Me.GvColApproved.VisibleIndex = 12
        Me.GvColApproved.Width = 86
        '
        'PnFooter
        '
        Me.PnFooter.Controls.Add(Me.PnOtherFunction)
        Me.PnFooter.Controls.Add(Me.PnSave)
        Me.PnFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnFooter.Location = New System.Drawing.Point(0, 581)
        Me.PnFooter.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.PnFooter.Name = "PnFooter"
        Me.PnFooter.Size = New System.Drawing.Size(1076, 80)
        Me.PnFooter.TabIndex = 0
        '
        'PnOtherFunction
        '
        Me.PnOtherFunction.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PnOtherFunction.Controls.Add(Me.BtnDelegate)
        Me.PnOtherFunction.Controls.Add(Me.BtnApprovedTran)
        Me.PnOtherFunction.Dock = System.Windows.Forms.DockStyle.Left
        Me.PnOtherFunction.Location = New System.Drawing.Point(2, 2)
        Me.PnOtherFunction.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.PnOtherFunction.Name = "PnOtherFunction"
        Me.PnOtherFunction.Size = New System.Drawing.Size(401, 76)
        Me.PnOtherFunction.TabIndex = 112
        '
        'BtnDelegate
        '
        Me.BtnDelegate.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnDelegate.ImageOptions.Image = CType(resources.GetObject("BtnDelegate.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnDelegate.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnDelegate.Location = New System.Drawing.Point(147, 0)
        Me.BtnDelegate.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.BtnDelegate.Name = "BtnDelegate"
        Me.BtnDelegate.Size = New System.Drawing.Size(117, 76)
        Me.BtnDelegate.TabIndex = 4
        Me.BtnDelegate.Text = "BtnDelegate"
        '
        'BtnApprovedTran
        '
        Me.BtnApprovedTran.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnApprovedTran.ImageOptions.Image = CType(resources.GetObject("BtnApprovedTran.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnApprovedTran.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnApprovedTran.Location = New System.Drawing.Point(0, 0)
        Me.BtnApprovedTran.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.BtnApprovedTran.Name = "BtnApprovedTran"
        Me.BtnApprovedTran.Size = New System.Drawing.Size(147, 76)
        Me.BtnApprovedTran.TabIndex = 5
        Me.BtnApprovedTran.Text = "BtnApprovedTran"
        '
        'PnSave
        '
        Me.PnSave.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PnSave.Controls.Add(Me.BtnApprove)
        Me.PnSave.Controls.Add(Me.BtnReject)
        Me.PnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.PnSave.Location = New System.Drawing.Point(803, 2)
        Me.PnSave.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.PnSave.Name = "PnSave"
        Me.PnSave.Size = New System.Drawing.Size(271, 76)
        Me.PnSave.TabIndex = 1
        '
        'BtnApprove
        '
        Me.BtnApprove.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnApprove.ImageOptions.Image = CType(resources.GetObject("BtnApprove.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnApprove.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnApprove.Location = New System.Drawing.Point(37, 0)
        Me.BtnApprove.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.BtnApprove.Name = "BtnApprove"
        Me.BtnApprove.Size = New System.Drawing.Size(117, 76)
        Me.BtnApprove.TabIndex = 3
        Me.BtnApprove.Text = "BtnApprove"
        '
        'BtnReject
        '
        Me.BtnReject.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnReject.ImageOptions.Image = CType(resources.GetObject("BtnReject.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnReject.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnReject.Location = New System.Drawing.Point(154, 0)
        Me.BtnReject.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.BtnReject.Name = "BtnReject"
        Me.BtnReject.Size = New System.Drawing.Size(117, 76)
        Me.BtnReject.TabIndex = 4
        Me.BtnReject.Text = "BtnReject"
        Me.BtnReject.Visible = False
        '
        'PnLimit
        '
        Me.PnLimit.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PnLimit.Controls.Add(Me.LblLimit2Amt)
        Me.PnLimit.Controls.Add(Me.LblLimit1Amt)
        Me.PnLimit.Controls.Add(Me.LblLimit2)
        Me.PnLimit.Controls.Add(Me.LblLimit1)
        Me.PnLimit.Dock = System.Windows.Forms.DockStyle.Right
        Me.PnLimit.Location = New System.Drawing.Point(675, 2)
        Me.PnLimit.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.PnLimit.Name = "PnLimit"
        Me.PnLimit.Size = New System.Drawing.Size(399, 100)
        Me.PnLimit.TabIndex = 111
        '
        'LblLimit2Amt
        '
        Me.LblLimit2Amt.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LblLimit2Amt.Appearance.Options.UseForeColor = True
        Me.LblLimit2Amt.Appearance.Options.UseTextOptions = True
        Me.LblLimit2Amt.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LblLimit2Amt.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LblLimit2Amt.Location = New System.Drawing.Point(261, 40)
        Me.LblLimit2Amt.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.LblLimit2Amt.Name = "LblLimit2Amt"
        Me.LblLimit2Amt.Size = New System.Drawing.Size(117, 16)
        Me.LblLimit2Amt.TabIndex = 17
        Me.LblLimit2Amt.Text = "LblLimit2Amt"
        '
        'LblLimit1Amt
        '
        Me.LblLimit1Amt.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LblLimit1Amt.Appearance.Options.UseForeColor = True
        Me.LblLimit1Amt.Appearance.Options.UseTextOptions = True
        Me.LblLimit1Amt.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LblLimit1Amt.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LblLimit1Amt.Location = New System.Drawing.Point(261, 64)
        Me.LblLimit1Amt.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.LblLimit1Amt.Name = "LblLimit1Amt"
        Me.LblLimit1Amt.Size = New System.Drawing.Size(117, 16)
        Me.LblLimit1Amt.TabIndex = 16
        Me.LblLimit1Amt.Text = "LblLimit1Amt"
        '
        'LblLimit2
        '
        Me.LblLimit2.Location = New System.Drawing.Point(70, 40)
        Me.LblLimit2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.LblLimit2.Name = "LblLimit2"
        Me.LblLimit2.Size = New System.Drawing.Size(50, 16)
        Me.LblLimit2.TabIndex = 15
        Me.LblLimit2.Text = "LblLimit2"
        '
        'LblLimit1
        '
        Me.LblLimit1.Location = New System.Drawing.Point(70, 64)
        Me.LblLimit1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.LblLimit1.Name = "LblLimit1"
        Me.LblLimit1.Size = New System.Drawing.Size(50, 16)
        Me.LblLimit1.TabIndex = 14
        Me.LblLimit1.Text = "LblLimit1"
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.CmbCAClass)
        Me.PnHeader.Controls.Add(Me.PnLimit)
        Me.PnHeader.Controls.Add(Me.LblCategories)
        Me.PnHeader.Controls.Add(Me.DtBizDate)
        Me.PnHeader.Controls.Add(Me.LblBizDate)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(1076, 104)
        Me.PnHeader.TabIndex = 1
        '
        'CmbCAClass
        '
        Me.CmbCAClass.Location = New System.Drawing.Point(198, 58)
        Me.CmbCAClass.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CmbCAClass.Name = "CmbCAClass"
        Me.CmbCAClass.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbCAClass.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCAClass.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbCAClass.Properties.Items.AddRange(New Object() {"BND", "CSH", "EQT", "UTF", "GG", "MMO", "MANUAL JOURNAL", "FUND EXPENSES"})
        Me.CmbCAClass.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.CmbCAClass.Size = New System.Drawing.Size(175, 22)
        Me.CmbCAClass.TabIndex = 2
        '
        'LblCategories
        '
        Me.LblCategories.Location = New System.Drawing.Point(33, 61)
        Me.LblCategories.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.LblCategories.Name = "LblCategories"
        Me.LblCategories.Size = New System.Drawing.Size(77, 16)
        Me.LblCategories.TabIndex = 26
        Me.LblCategories.Text = "LblCategories"
        '
        'DtBizDate
        '
        Me.DtBizDate.EditValue = Nothing
        Me.DtBizDate.Location = New System.Drawing.Point(198, 26)
        Me.DtBizDate.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DtBizDate.Name = "DtBizDate"
        Me.DtBizDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.DtBizDate.Properties.Appearance.Options.UseBackColor = True
        Me.DtBizDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DtBizDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DtBizDate.Size = New System.Drawing.Size(117, 22)
        Me.DtBizDate.TabIndex = 1
        '
        'LblBizDate
        '
        Me.LblBizDate.Location = New System.Drawing.Point(33, 29)
        Me.LblBizDate.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.LblBizDate.Name = "LblBizDate"
        Me.LblBizDate.Size = New System.Drawing.Size(58, 16)
        Me.LblBizDate.TabIndex = 0
        Me.LblBizDate.Text = "LblBizDate"
        '
        'GridTran
        '
        Me.GridTran.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridTran.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.GridTran.Location = New System.Drawing.Point(0, 104)
        Me.GridTran.MainView = Me.GridViewTran
        Me.GridTran.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.GridTran.Name = "GridTran"
        Me.GridTran.Size = New System.Drawing.Size(1076, 477)
        Me.GridTran.TabIndex = 4
        Me.GridTran.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewTran})
        '
        'GridViewTran
        '
        Me.GridViewTran.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GvColAppStatus, Me.GvColDealID, Me.GvColCompanyID, Me.GvColTrnCode, Me.GvColFundCode, Me.GvColFundName, Me.GvColStockCode, Me.GvColStockName, Me.GvColOrderQty, Me.GvColOrderPrice, Me.GvColProceed, Me.GvColCPCode, Me.GvColDealer, Me.GvColApproved, Me.GvColRemark, Me.GvColAppCountRequired, Me.GvColTradeDate, Me.GvColUploaded, Me.GvColExpType, Me.GvColDealID2, Me.GvColInvoiceDate, Me.GvColPaymentDate, Me.GvColDesc1, Me.GvColDesc2, Me.GvColAccCurr, Me.GvColPayCurr, Me.GvColMngRebate, Me.GvColOPE, Me.GvColSSTGST, Me.GvColCashAvailable, Me.GvColAgentCode, Me.GvColAgentName, Me.GvColKeyInBy})
        Me.GridViewTran.DetailHeight = 431
        GridFormatRule1.Column = Me.GvColApproved
        GridFormatRule1.ColumnApplyTo = Me.GvColApproved
        GridFormatRule1.Description = Nothing
        GridFormatRule1.Name = "ColApproved"
        FormatConditionRuleValue1.Appearance.BackColor = System.Drawing.Color.LightGreen
        FormatConditionRuleValue1.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue1.Value1 = "True"
        GridFormatRule1.Rule = FormatConditionRuleValue1
        Me.GridViewTran.FormatRules.Add(GridFormatRule1)
        Me.GridViewTran.GridControl = Me.GridTran
        Me.GridViewTran.LevelIndent = 0
        Me.GridViewTran.Name = "GridViewTran"
        Me.GridViewTran.OptionsEditForm.PopupEditFormWidth = 467
        Me.GridViewTran.OptionsSelection.CheckBoxSelectorColumnWidth = 28
        Me.GridViewTran.OptionsSelection.MultiSelect = True
        Me.GridViewTran.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.GridViewTran.OptionsSelection.ShowCheckBoxSelectorInGroupRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridViewTran.OptionsView.ColumnAutoWidth = False
        Me.GridViewTran.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.ShowAlways
        Me.GridViewTran.PreviewIndent = 0
        '
        'GvColAppStatus
        '
        Me.GvColAppStatus.AppearanceCell.Options.UseTextOptions = True
        Me.GvColAppStatus.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvColAppStatus.AppearanceHeader.Options.UseTextOptions = True
        Me.GvColAppStatus.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvColAppStatus.Caption = "GvColAppStatus"
        Me.GvColAppStatus.FieldName = "AppStatus"
        Me.GvColAppStatus.MaxWidth = 105
        Me.GvColAppStatus.MinWidth = 105
        Me.GvColAppStatus.Name = "GvColAppStatus"
        Me.GvColAppStatus.OptionsColumn.AllowEdit = False
        Me.GvColAppStatus.Visible = True
        Me.GvColAppStatus.VisibleIndex = 1
        Me.GvColAppStatus.Width = 105
        '
        'GvColDealID
        '
        Me.GvColDealID.Caption = "GvColDealID"
        Me.GvColDealID.FieldName = "DealID"
        Me.GvColDealID.MinWidth = 23
        Me.GvColDealID.Name = "GvColDealID"
        Me.GvColDealID.OptionsColumn.AllowEdit = False
        Me.GvColDealID.Visible = True
        Me.GvColDealID.VisibleIndex = 3
        Me.GvColDealID.Width = 89
        '
        'GvColCompanyID
        '
        Me.GvColCompanyID.Caption = "GvColCompanyID"
        Me.GvColCompanyID.FieldName = "CompanyID"
        Me.GvColCompanyID.MinWidth = 23
        Me.GvColCompanyID.Name = "GvColCompanyID"
        Me.GvColCompanyID.OptionsColumn.AllowEdit = False
        Me.GvColCompanyID.Visible = True
        Me.GvColCompanyID.VisibleIndex = 2
        Me.GvColCompanyID.Width = 86
        '
        'GvColTrnCode
        '
        Me.GvColTrnCode.Caption = "GvColTrnCode"
        Me.GvColTrnCode.FieldName = "qTrnCode"
        Me.GvColTrnCode.MinWidth = 23
        Me.GvColTrnCode.Name = "GvColTrnCode"
        Me.GvColTrnCode.OptionsColumn.AllowEdit = False
        Me.GvColTrnCode.Visible = True
        Me.GvColTrnCode.VisibleIndex = 4
        Me.GvColTrnCode.Width = 89
        '
        'GvColFundCode
        '
        Me.GvColFundCode.Caption = "GvColFundCode"
        Me.GvColFundCode.FieldName = "qFundCode"
        Me.GvColFundCode.MinWidth = 23
        Me.GvColFundCode.Name = "GvColFundCode"
        Me.GvColFundCode.OptionsColumn.AllowEdit = False
        Me.GvColFundCode.Visible = True
        Me.GvColFundCode.VisibleIndex = 5
        Me.GvColFundCode.Width = 89
        '
        'GvColFundName
        '
        Me.GvColFundName.Caption = "GvColFundName"
        Me.GvColFundName.FieldName = "FundName"
        Me.GvColFundName.MinWidth = 23
        Me.GvColFundName.Name = "GvColFundName"
        Me.GvColFundName.OptionsColumn.AllowEdit = False
        Me.GvColFundName.Visible = True
        Me.GvColFundName.VisibleIndex = 16
        Me.GvColFundName.Width = 87
        '
        'GvColStockCode
        '
        Me.GvColStockCode.Caption = "GvColStockCode"
        Me.GvColStockCode.FieldName = "qStockCode"
        Me.GvColStockCode.MinWidth = 23
        Me.GvColStockCode.Name = "GvColStockCode"
        Me.GvColStockCode.OptionsColumn.AllowEdit = False
        Me.GvColStockCode.Visible = True
        Me.GvColStockCode.VisibleIndex = 6
        Me.GvColStockCode.Width = 89
        '
        'GvColStockName
        '
        Me.GvColStockName.Caption = "GvColStockName"
        Me.GvColStockName.FieldName = "StockName"
        Me.GvColStockName.MinWidth = 23
        Me.GvColStockName.Name = "GvColStockName"
        Me.GvColStockName.OptionsColumn.AllowEdit = False
        Me.GvColStockName.Visible = True
        Me.GvColStockName.VisibleIndex = 7
        Me.GvColStockName.Width = 86
        '
        'GvColOrderQty
        '
        Me.GvColOrderQty.Caption = "GvColOrderQty"
        Me.GvColOrderQty.DisplayFormat.FormatString = "{0:n}"
        Me.GvColOrderQty.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColOrderQty.FieldName = "OrderQty"
        Me.GvColOrderQty.MinWidth = 23
        Me.GvColOrderQty.Name = "GvColOrderQty"
        Me.GvColOrderQty.OptionsColumn.AllowEdit = False
        Me.GvColOrderQty.Visible = True
        Me.GvColOrderQty.VisibleIndex = 8
        Me.GvColOrderQty.Width = 86
        '
        'GvColOrderPrice
        '
        Me.GvColOrderPrice.Caption = "GvColOrderPrice"
        Me.GvColOrderPrice.DisplayFormat.FormatString = "{0:n}"
        Me.GvColOrderPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColOrderPrice.FieldName = "OrderPrice"
        Me.GvColOrderPrice.MinWidth = 23
        Me.GvColOrderPrice.Name = "GvColOrderPrice"
        Me.GvColOrderPrice.OptionsColumn.AllowEdit = False
        Me.GvColOrderPrice.Visible = True
        Me.GvColOrderPrice.VisibleIndex = 9
        Me.GvColOrderPrice.Width = 86
        '
        'GvColProceed
        '
        Me.GvColProceed.Caption = "GvColProceed"
        Me.GvColProceed.DisplayFormat.FormatString = "{0:n}"
        Me.GvColProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColProceed.FieldName = "Proceed"
        Me.GvColProceed.MinWidth = 23
        Me.GvColProceed.Name = "GvColProceed"
        Me.GvColProceed.OptionsColumn.AllowEdit = False
        Me.GvColProceed.Visible = True
        Me.GvColProceed.VisibleIndex = 10
        Me.GvColProceed.Width = 89
        '
        'GvColCPCode
        '
        Me.GvColCPCode.Caption = "GvColCPCode"
        Me.GvColCPCode.FieldName = "qCPCode"
        Me.GvColCPCode.MinWidth = 23
        Me.GvColCPCode.Name = "GvColCPCode"
        Me.GvColCPCode.OptionsColumn.AllowEdit = False
        Me.GvColCPCode.Visible = True
        Me.GvColCPCode.VisibleIndex = 11
        Me.GvColCPCode.Width = 89
        '
        'GvColDealer
        '
        Me.GvColDealer.Caption = "GvColDealer"
        Me.GvColDealer.FieldName = "DealerKeyInBy"
        Me.GvColDealer.MinWidth = 23
        Me.GvColDealer.Name = "GvColDealer"
        Me.GvColDealer.OptionsColumn.AllowEdit = False
        Me.GvColDealer.Visible = True
        Me.GvColDealer.VisibleIndex = 13
        Me.GvColDealer.Width = 89
        '
        'GvColRemark
        '
        Me.GvColRemark.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GvColRemark.AppearanceCell.Options.UseBackColor = True
        Me.GvColRemark.Caption = "GvColRemark"
        Me.GvColRemark.FieldName = "AppRemark"
        Me.GvColRemark.MinWidth = 23
        Me.GvColRemark.Name = "GvColRemark"
        Me.GvColRemark.Visible = True
        Me.GvColRemark.VisibleIndex = 14
        Me.GvColRemark.Width = 112
        '
        'GvColAppCountRequired
        '
        Me.GvColAppCountRequired.Caption = "GvColAppCountRequired"
        Me.GvColAppCountRequired.FieldName = "AppCountRequired"
        Me.GvColAppCountRequired.MinWidth = 23
        Me.GvColAppCountRequired.Name = "GvColAppCountRequired"
        Me.GvColAppCountRequired.OptionsColumn.AllowEdit = False
        Me.GvColAppCountRequired.Width = 86
        '
        'GvColTradeDate
        '
        Me.GvColTradeDate.Caption = "GvColTradeDate"
        Me.GvColTradeDate.FieldName = "TradeDate"
        Me.GvColTradeDate.MinWidth = 23
        Me.GvColTradeDate.Name = "GvColTradeDate"
        Me.GvColTradeDate.Width = 86
        '
        'GvColUploaded
        '
        Me.GvColUploaded.Caption = "GvColUploaded"
        Me.GvColUploaded.FieldName = "Uploaded"
        Me.GvColUploaded.MinWidth = 23
        Me.GvColUploaded.Name = "GvColUploaded"
        Me.GvColUploaded.OptionsColumn.AllowEdit = False
        Me.GvColUploaded.Visible = True
        Me.GvColUploaded.VisibleIndex = 15
        Me.GvColUploaded.Width = 58
        '
        'GvColExpType
        '
        Me.GvColExpType.Caption = "GvColExpType"
        Me.GvColExpType.FieldName = "qExpType"
        Me.GvColExpType.MinWidth = 23
        Me.GvColExpType.Name = "GvColExpType"
        Me.GvColExpType.OptionsColumn.AllowEdit = False
        Me.GvColExpType.Visible = True
        Me.GvColExpType.VisibleIndex = 17
        Me.GvColExpType.Width = 87
        '
        'GvColDealID2
        '
        Me.GvColDealID2.Caption = "GvColDealID2"
        Me.GvColDealID2.FieldName = "DealID2"
        Me.GvColDealID2.MinWidth = 23
        Me.GvColDealID2.Name = "GvColDealID2"
        Me.GvColDealID2.OptionsColumn.AllowEdit = False
        Me.GvColDealID2.Visible = True
        Me.GvColDealID2.VisibleIndex = 18
        Me.GvColDealID2.Width = 87
        '
        'GvColInvoiceDate
        '
        Me.GvColInvoiceDate.Caption = "GvColInvoiceDate"
        Me.GvColInvoiceDate.FieldName = "InvoiceDate"
        Me.GvColInvoiceDate.MinWidth = 23
        Me.GvColInvoiceDate.Name = "GvColInvoiceDate"
        Me.GvColInvoiceDate.OptionsColumn.AllowEdit = False
        Me.GvColInvoiceDate.Visible = True
        Me.GvColInvoiceDate.VisibleIndex = 19
        Me.GvColInvoiceDate.Width = 87
        '
        'GvColPaymentDate
        '
        Me.GvColPaymentDate.Caption = "GvColPaymentDate"
        Me.GvColPaymentDate.FieldName = "PaymentDate"
        Me.GvColPaymentDate.MinWidth = 23
        Me.GvColPaymentDate.Name = "GvColPaymentDate"
        Me.GvColPaymentDate.OptionsColumn.AllowEdit = False
        Me.GvColPaymentDate.Visible = True
        Me.GvColPaymentDate.VisibleIndex = 20
        Me.GvColPaymentDate.Width = 87
        '
        'GvColDesc1
        '
        Me.GvColDesc1.Caption = "GvColDesc1"
        Me.GvColDesc1.FieldName = "Desc1"
        Me.GvColDesc1.MinWidth = 23
        Me.GvColDesc1.Name = "GvColDesc1"
        Me.GvColDesc1.OptionsColumn.AllowEdit = False
        Me.GvColDesc1.Visible = True
        Me.GvColDesc1.VisibleIndex = 21
        Me.GvColDesc1.Width = 87
        '
        'GvColDesc2
        '
        Me.GvColDesc2.Caption = "GvColDesc2"
        Me.GvColDesc2.FieldName = "Desc2"
        Me.GvColDesc2.MinWidth = 23
        Me.GvColDesc2.Name = "GvColDesc2"
        Me.GvColDesc2.OptionsColumn.AllowEdit = False
        Me.GvColDesc2.Visible = True
        Me.GvColDesc2.VisibleIndex = 22
        Me.GvColDesc2.Width = 87
        '
        'GvColAccCurr
        '
        Me.GvColAccCurr.Caption = "GvColAccCurr"
        Me.GvColAccCurr.FieldName = "AccrualCurrency"
        Me.GvColAccCurr.MinWidth = 23
        Me.GvColAccCurr.Name = "GvColAccCurr"
        Me.GvColAccCurr.OptionsColumn.AllowEdit = False
        Me.GvColAccCurr.Visible = True
        Me.GvColAccCurr.VisibleIndex = 23
        Me.GvColAccCurr.Width = 87
        '
        'GvColPayCurr
        '
        Me.GvColPayCurr.Caption = "GvColPayCurr"
        Me.GvColPayCurr.FieldName = "PayCurrency"
        Me.GvColPayCurr.MinWidth = 23
        Me.GvColPayCurr.Name = "GvColPayCurr"
        Me.GvColPayCurr.OptionsColumn.AllowEdit = False
        Me.GvColPayCurr.Visible = True
        Me.GvColPayCurr.VisibleIndex = 24
        Me.GvColPayCurr.Width = 87
        '
        'GvColMngRebate
        '
        Me.GvColMngRebate.Caption = "GvColMngRebate"
        Me.GvColMngRebate.DisplayFormat.FormatString = "#,##0.00;(#,##0.00)"
        Me.GvColMngRebate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColMngRebate.FieldName = "MngRebate"
        Me.GvColMngRebate.MinWidth = 23
        Me.GvColMngRebate.Name = "GvColMngRebate"
        Me.GvColMngRebate.OptionsColumn.AllowEdit = False
        Me.GvColMngRebate.Visible = True
        Me.GvColMngRebate.VisibleIndex = 25
        Me.GvColMngRebate.Width = 87
        '
        'GvColOPE
        '
        Me.GvColOPE.Caption = "GvColOPE"
        Me.GvColOPE.DisplayFormat.FormatString = "#,##0.00;(#,##0.00)"
        Me.GvColOPE.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColOPE.FieldName = "OPE"
        Me.GvColOPE.MinWidth = 23
        Me.GvColOPE.Name = "GvColOPE"
        Me.GvColOPE.OptionsColumn.AllowEdit = False
        Me.GvColOPE.Visible = True
        Me.GvColOPE.VisibleIndex = 26
        Me.GvColOPE.Width = 87
        '
        'GvColSSTGST
        '
        Me.GvColSSTGST.Caption = "GvColSSTGST"
        Me.GvColSSTGST.DisplayFormat.FormatString = "#,##0.00;(#,##0.00)"
        Me.GvColSSTGST.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColSSTGST.FieldName = "SST_GST"
        Me.GvColSSTGST.MinWidth = 23
        Me.GvColSSTGST.Name = "GvColSSTGST"
        Me.GvColSSTGST.OptionsColumn.AllowEdit = False
        Me.GvColSSTGST.Visible = True
        Me.GvColSSTGST.VisibleIndex = 27
        Me.GvColSSTGST.Width = 87
        '
        'GvColCashAvailable
        '
        Me.GvColCashAvailable.Caption = "GvColCashAvailable"
        Me.GvColCashAvailable.DisplayFormat.FormatString = "#,##0.00;(#,##0.00)"
        Me.GvColCashAvailable.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColCashAvailable.FieldName = "CashAvailable"
        Me.GvColCashAvailable.MinWidth = 23
        Me.GvColCashAvailable.Name = "GvColCashAvailable"
        Me.GvColCashAvailable.OptionsColumn.AllowEdit = False
        Me.GvColCashAvailable.Visible = True
        Me.GvColCashAvailable.VisibleIndex = 28
        Me.GvColCashAvailable.Width = 87
        '
        'GvColAgentCode
        '
        Me.GvColAgentCode.Caption = "GvColAgentCode"
        Me.GvColAgentCode.FieldName = "qAgentCode"
        Me.GvColAgentCode.MinWidth = 25
        Me.GvColAgentCode.Name = "GvColAgentCode"
        Me.GvColAgentCode.OptionsColumn.AllowEdit = False
        Me.GvColAgentCode.Visible = True
        Me.GvColAgentCode.VisibleIndex = 29
        Me.GvColAgentCode.Width = 58
        '
        'GvColKeyInBy
        '
        Me.GvColKeyInBy.Caption = "GvColKeyInBy"
        Me.GvColKeyInBy.FieldName = "KeyInBy"
        Me.GvColKeyInBy.MinWidth = 23
        Me.GvColKeyInBy.Name = "GvColKeyInBy"
        Me.GvColKeyInBy.OptionsColumn.AllowEdit = False
        Me.GvColKeyInBy.Visible = True
        Me.GvColKeyInBy.VisibleIndex = 31
        Me.GvColKeyInBy.Width = 87
        '
        'GvColAgentName
        '
        Me.GvColAgentName.Caption = "GvColAgentName"
        Me.GvColAgentName.FieldName = "AgentName"
        Me.GvColAgentName.MinWidth = 25
        Me.GvColAgentName.Name = "GvColAgentName"
        Me.GvColAgentName.OptionsColumn.AllowEdit = False
        Me.GvColAgentName.Visible = True
        Me.GvColAgentName.VisibleIndex = 30
        Me.GvColAgentName.Width = 94
        '
        'UcRPTranApproval
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GridTran)
        Me.Controls.Add(Me.PnHeader)
        Me.Controls.Add(Me.PnFooter)
        Me.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Name = "UcRPTranApproval"
        Me.Size = New System.Drawing.Size(1076, 661)
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnFooter.ResumeLayout(False)
        CType(Me.PnOtherFunction, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnOtherFunction.ResumeLayout(False)
        CType(Me.PnSave, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnSave.ResumeLayout(False)
        CType(Me.PnLimit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnLimit.ResumeLayout(False)
        Me.PnLimit.PerformLayout()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.CmbCAClass.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtBizDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtBizDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridTran, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewTran, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PnFooter As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnApprove As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents DtBizDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LblBizDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridTran As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewTran As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LblCategories As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PnLimit As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblLimit2Amt As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblLimit1Amt As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblLimit2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblLimit1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PnSave As DevExpress.XtraEditors.PanelControl
    Friend WithEvents CmbCAClass As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents PnOtherFunction As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnDelegate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GvColAppStatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColDealID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColTrnCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColProceed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColCPCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColDealer As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColRemark As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColAppCountRequired As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BtnApprovedTran As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GvColTradeDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColApproved As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColCompanyID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColOrderQty As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColOrderPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColStockName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BtnReject As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GvColUploaded As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColFundName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColExpType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColDealID2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColInvoiceDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColPaymentDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColDesc1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColDesc2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColAccCurr As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColPayCurr As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColMngRebate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColOPE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColSSTGST As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColCashAvailable As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColKeyInBy As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColAgentCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColAgentName As DevExpress.XtraGrid.Columns.GridColumn
End Class
