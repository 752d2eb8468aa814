<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRLTransactionList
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
        Me.components = New System.ComponentModel.Container()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.grpLoanFilter = New DevExpress.XtraEditors.GroupControl()
        Me.cmbTranCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblTranCode = New DevExpress.XtraEditors.LabelControl()
        Me.lblTradeDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpTradeDate = New DevExpress.XtraEditors.DateEdit()
        Me.btnList = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbLoanAccCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblLoanAccCode = New DevExpress.XtraEditors.LabelControl()
        Me.PanelAction = New DevExpress.XtraEditors.PanelControl()
        Me.grpReversal = New DevExpress.XtraEditors.GroupControl()
        Me.lblRevAccDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblRevDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpRevAccDate = New DevExpress.XtraEditors.DateEdit()
        Me.dtpRevDate = New DevExpress.XtraEditors.DateEdit()
        Me.btnSelect = New DevExpress.XtraEditors.SimpleButton()
        Me.btnReverse = New DevExpress.XtraEditors.SimpleButton()
        Me.gcLoanTran = New DevExpress.XtraGrid.GridControl()
        Me.gvLoanTran = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccSelect = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccLoanAccCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccTrnCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccPrincipalOS = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccPrincipalAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccInterestAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccExpenses = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccExRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccPenaltyAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccSCNetProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccEventTrxID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccParcelID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccMasterID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.dvpLoanTrn = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.grpLoanFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpLoanFilter.SuspendLayout()
        CType(Me.cmbTranCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTradeDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbLoanAccCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelAction, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelAction.SuspendLayout()
        CType(Me.grpReversal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpReversal.SuspendLayout()
        CType(Me.dtpRevAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpRevAccDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpRevDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpRevDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcLoanTran, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvLoanTran, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpLoanTrn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpLoanFilter
        '
        Me.grpLoanFilter.Controls.Add(Me.cmbTranCode)
        Me.grpLoanFilter.Controls.Add(Me.lblTranCode)
        Me.grpLoanFilter.Controls.Add(Me.lblTradeDate)
        Me.grpLoanFilter.Controls.Add(Me.dtpTradeDate)
        Me.grpLoanFilter.Controls.Add(Me.btnList)
        Me.grpLoanFilter.Controls.Add(Me.cmbLoanAccCode)
        Me.grpLoanFilter.Controls.Add(Me.lblLoanAccCode)
        Me.grpLoanFilter.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpLoanFilter.Location = New System.Drawing.Point(0, 0)
        Me.grpLoanFilter.Name = "grpLoanFilter"
        Me.grpLoanFilter.Size = New System.Drawing.Size(1052, 103)
        Me.grpLoanFilter.TabIndex = 1
        Me.grpLoanFilter.Text = "grpLoanFilter"
        '
        'cmbTranCode
        '
        Me.cmbTranCode.Location = New System.Drawing.Point(133, 77)
        Me.cmbTranCode.Name = "cmbTranCode"
        Me.cmbTranCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbTranCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbTranCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbTranCode.Properties.DropDownRows = 8
        Me.cmbTranCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbTranCode.Properties.HotTrackItems = False
        Me.cmbTranCode.Properties.NullText = ""
        Me.cmbTranCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbTranCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbTranCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbTranCode.Size = New System.Drawing.Size(150, 20)
        Me.cmbTranCode.TabIndex = 3
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpLoanTrn.SetValidationRule(Me.cmbTranCode, ConditionValidationRule1)
        '
        'lblTranCode
        '
        Me.lblTranCode.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblTranCode.Location = New System.Drawing.Point(23, 80)
        Me.lblTranCode.Name = "lblTranCode"
        Me.lblTranCode.Size = New System.Drawing.Size(57, 13)
        Me.lblTranCode.TabIndex = 201
        Me.lblTranCode.Text = "lblTranCode"
        '
        'lblTradeDate
        '
        Me.lblTradeDate.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblTradeDate.Location = New System.Drawing.Point(23, 56)
        Me.lblTradeDate.Name = "lblTradeDate"
        Me.lblTradeDate.Size = New System.Drawing.Size(61, 13)
        Me.lblTradeDate.TabIndex = 199
        Me.lblTradeDate.Text = "lblTradeDate"
        '
        'dtpTradeDate
        '
        Me.dtpTradeDate.EditValue = Nothing
        Me.dtpTradeDate.Location = New System.Drawing.Point(133, 53)
        Me.dtpTradeDate.Name = "dtpTradeDate"
        Me.dtpTradeDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpTradeDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpTradeDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.dtpTradeDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpTradeDate.Size = New System.Drawing.Size(150, 20)
        Me.dtpTradeDate.TabIndex = 2
        '
        'btnList
        '
        Me.btnList.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnList.Image = My.Resources.Resources.Fendaren_Search
        Me.btnList.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnList.Location = New System.Drawing.Point(314, 37)
        Me.btnList.Name = "btnList"
        Me.btnList.Size = New System.Drawing.Size(84, 60)
        Me.btnList.TabIndex = 4
        Me.btnList.Text = "btnList"
        '
        'cmbLoanAccCode
        '
        Me.cmbLoanAccCode.Location = New System.Drawing.Point(133, 30)
        Me.cmbLoanAccCode.Name = "cmbLoanAccCode"
        Me.cmbLoanAccCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbLoanAccCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbLoanAccCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbLoanAccCode.Properties.DropDownRows = 8
        Me.cmbLoanAccCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbLoanAccCode.Properties.HotTrackItems = False
        Me.cmbLoanAccCode.Properties.NullText = ""
        Me.cmbLoanAccCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbLoanAccCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbLoanAccCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbLoanAccCode.Size = New System.Drawing.Size(150, 20)
        Me.cmbLoanAccCode.TabIndex = 1
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpLoanTrn.SetValidationRule(Me.cmbLoanAccCode, ConditionValidationRule2)
        '
        'lblLoanAccCode
        '
        Me.lblLoanAccCode.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblLoanAccCode.Location = New System.Drawing.Point(23, 33)
        Me.lblLoanAccCode.Name = "lblLoanAccCode"
        Me.lblLoanAccCode.Size = New System.Drawing.Size(75, 13)
        Me.lblLoanAccCode.TabIndex = 184
        Me.lblLoanAccCode.Text = "lblLoanAccCode"
        '
        'PanelAction
        '
        Me.PanelAction.Controls.Add(Me.grpReversal)
        Me.PanelAction.Controls.Add(Me.btnSelect)
        Me.PanelAction.Controls.Add(Me.btnReverse)
        Me.PanelAction.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelAction.Location = New System.Drawing.Point(0, 518)
        Me.PanelAction.Name = "PanelAction"
        Me.PanelAction.Size = New System.Drawing.Size(1052, 65)
        Me.PanelAction.TabIndex = 64
        '
        'grpReversal
        '
        Me.grpReversal.Controls.Add(Me.lblRevAccDate)
        Me.grpReversal.Controls.Add(Me.lblRevDate)
        Me.grpReversal.Controls.Add(Me.dtpRevAccDate)
        Me.grpReversal.Controls.Add(Me.dtpRevDate)
        Me.grpReversal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpReversal.Location = New System.Drawing.Point(2, 2)
        Me.grpReversal.Name = "grpReversal"
        Me.grpReversal.Size = New System.Drawing.Size(852, 61)
        Me.grpReversal.TabIndex = 88
        Me.grpReversal.Text = "grpReversal"
        '
        'lblRevAccDate
        '
        Me.lblRevAccDate.Location = New System.Drawing.Point(21, 34)
        Me.lblRevAccDate.Name = "lblRevAccDate"
        Me.lblRevAccDate.Size = New System.Drawing.Size(69, 13)
        Me.lblRevAccDate.TabIndex = 85
        Me.lblRevAccDate.Text = "lblRevAccDate"
        '
        'lblRevDate
        '
        Me.lblRevDate.Location = New System.Drawing.Point(357, 34)
        Me.lblRevDate.Name = "lblRevDate"
        Me.lblRevDate.Size = New System.Drawing.Size(52, 13)
        Me.lblRevDate.TabIndex = 87
        Me.lblRevDate.Text = "lblRevDate"
        '
        'dtpRevAccDate
        '
        Me.dtpRevAccDate.EditValue = Nothing
        Me.dtpRevAccDate.EnterMoveNextControl = True
        Me.dtpRevAccDate.Location = New System.Drawing.Point(144, 31)
        Me.dtpRevAccDate.Name = "dtpRevAccDate"
        Me.dtpRevAccDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpRevAccDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpRevAccDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.dtpRevAccDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpRevAccDate.Size = New System.Drawing.Size(137, 20)
        Me.dtpRevAccDate.TabIndex = 7
        '
        'dtpRevDate
        '
        Me.dtpRevDate.EditValue = Nothing
        Me.dtpRevDate.EnterMoveNextControl = True
        Me.dtpRevDate.Location = New System.Drawing.Point(462, 31)
        Me.dtpRevDate.Name = "dtpRevDate"
        Me.dtpRevDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpRevDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpRevDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.dtpRevDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpRevDate.Size = New System.Drawing.Size(137, 20)
        Me.dtpRevDate.TabIndex = 8
        '
        'btnSelect
        '
        Me.btnSelect.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnSelect.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSelect.Image = My.Resources.Resources.OK
        Me.btnSelect.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnSelect.Location = New System.Drawing.Point(854, 2)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(98, 61)
        Me.btnSelect.TabIndex = 9
        Me.btnSelect.Text = "btnSelect"
        '
        'btnReverse
        '
        Me.btnReverse.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnReverse.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnReverse.Image = My.Resources.Resources.Refresh
        Me.btnReverse.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnReverse.Location = New System.Drawing.Point(952, 2)
        Me.btnReverse.Name = "btnReverse"
        Me.btnReverse.Size = New System.Drawing.Size(98, 61)
        Me.btnReverse.TabIndex = 10
        Me.btnReverse.Text = "btnReverse"
        '
        'gcLoanTran
        '
        Me.gcLoanTran.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcLoanTran.Location = New System.Drawing.Point(0, 103)
        Me.gcLoanTran.MainView = Me.gvLoanTran
        Me.gcLoanTran.Name = "gcLoanTran"
        Me.gcLoanTran.Size = New System.Drawing.Size(1052, 415)
        Me.gcLoanTran.TabIndex = 65
        Me.gcLoanTran.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvLoanTran})
        '
        'gvLoanTran
        '
        Me.gvLoanTran.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccSelect, Me.gccFundCode, Me.gccLoanAccCode, Me.gccTrnCode, Me.gccPrincipalOS, Me.gccPrincipalAmt, Me.gccInterestAmt, Me.gccExpenses, Me.gccExRate, Me.gccPenaltyAmt, Me.gccSCNetProceed, Me.gccEventTrxID, Me.gccParcelID, Me.gccMasterID})
        Me.gvLoanTran.GridControl = Me.gcLoanTran
        Me.gvLoanTran.Name = "gvLoanTran"
        Me.gvLoanTran.OptionsNavigation.EnterMoveNextColumn = True
        Me.gvLoanTran.OptionsView.ColumnAutoWidth = False
        Me.gvLoanTran.OptionsView.ShowGroupPanel = False
        '
        'gccSelect
        '
        Me.gccSelect.Caption = "gccSelect"
        Me.gccSelect.FieldName = "Select"
        Me.gccSelect.Name = "gccSelect"
        Me.gccSelect.Visible = True
        Me.gccSelect.VisibleIndex = 0
        '
        'gccFundCode
        '
        Me.gccFundCode.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccFundCode.AppearanceCell.Options.UseBackColor = True
        Me.gccFundCode.Caption = "gccFundCode"
        Me.gccFundCode.FieldName = "qFundCode"
        Me.gccFundCode.Name = "gccFundCode"
        Me.gccFundCode.OptionsColumn.AllowEdit = False
        Me.gccFundCode.OptionsColumn.ReadOnly = True
        Me.gccFundCode.Visible = True
        Me.gccFundCode.VisibleIndex = 1
        '
        'gccLoanAccCode
        '
        Me.gccLoanAccCode.Caption = "gccLoanAccCode"
        Me.gccLoanAccCode.FieldName = "ContractNote"
        Me.gccLoanAccCode.Name = "gccLoanAccCode"
        Me.gccLoanAccCode.OptionsColumn.AllowEdit = False
        Me.gccLoanAccCode.OptionsColumn.ReadOnly = True
        Me.gccLoanAccCode.Visible = True
        Me.gccLoanAccCode.VisibleIndex = 2
        '
        'gccTrnCode
        '
        Me.gccTrnCode.Caption = "gccTrnCode"
        Me.gccTrnCode.FieldName = "qTrnCode"
        Me.gccTrnCode.Name = "gccTrnCode"
        Me.gccTrnCode.OptionsColumn.AllowEdit = False
        Me.gccTrnCode.OptionsColumn.ReadOnly = True
        Me.gccTrnCode.Visible = True
        Me.gccTrnCode.VisibleIndex = 3
        '
        'gccPrincipalOS
        '
        Me.gccPrincipalOS.Caption = "gccPrincipalOS"
        Me.gccPrincipalOS.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccPrincipalOS.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccPrincipalOS.FieldName = "CummFV"
        Me.gccPrincipalOS.Name = "gccPrincipalOS"
        Me.gccPrincipalOS.OptionsColumn.AllowEdit = False
        Me.gccPrincipalOS.OptionsColumn.ReadOnly = True
        Me.gccPrincipalOS.Visible = True
        Me.gccPrincipalOS.VisibleIndex = 4
        Me.gccPrincipalOS.Width = 79
        '
        'gccPrincipalAmt
        '
        Me.gccPrincipalAmt.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccPrincipalAmt.AppearanceCell.Options.UseBackColor = True
        Me.gccPrincipalAmt.Caption = "gccPrincipalAmt"
        Me.gccPrincipalAmt.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccPrincipalAmt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccPrincipalAmt.FieldName = "UnitFaceValue"
        Me.gccPrincipalAmt.Name = "gccPrincipalAmt"
        Me.gccPrincipalAmt.OptionsColumn.AllowEdit = False
        Me.gccPrincipalAmt.OptionsColumn.ReadOnly = True
        Me.gccPrincipalAmt.Visible = True
        Me.gccPrincipalAmt.VisibleIndex = 5
        '
        'gccInterestAmt
        '
        Me.gccInterestAmt.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccInterestAmt.AppearanceCell.Options.UseBackColor = True
        Me.gccInterestAmt.Caption = "gccInterestAmt"
        Me.gccInterestAmt.FieldName = "TranIncome"
        Me.gccInterestAmt.Name = "gccInterestAmt"
        Me.gccInterestAmt.OptionsColumn.AllowEdit = False
        Me.gccInterestAmt.OptionsColumn.ReadOnly = True
        Me.gccInterestAmt.Visible = True
        Me.gccInterestAmt.VisibleIndex = 6
        Me.gccInterestAmt.Width = 82
        '
        'gccExpenses
        '
        Me.gccExpenses.Caption = "gccExpenses"
        Me.gccExpenses.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccExpenses.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccExpenses.FieldName = "TranExpenses"
        Me.gccExpenses.Name = "gccExpenses"
        Me.gccExpenses.OptionsColumn.AllowEdit = False
        Me.gccExpenses.OptionsColumn.ReadOnly = True
        Me.gccExpenses.Visible = True
        Me.gccExpenses.VisibleIndex = 7
        '
        'gccExRate
        '
        Me.gccExRate.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccExRate.AppearanceCell.Options.UseBackColor = True
        Me.gccExRate.Caption = "gccExRate"
        Me.gccExRate.FieldName = "ExchgRateSF"
        Me.gccExRate.Name = "gccExRate"
        Me.gccExRate.OptionsColumn.AllowEdit = False
        Me.gccExRate.OptionsColumn.ReadOnly = True
        Me.gccExRate.Visible = True
        Me.gccExRate.VisibleIndex = 8
        '
        'gccPenaltyAmt
        '
        Me.gccPenaltyAmt.Caption = "gccPenaltyAmt"
        Me.gccPenaltyAmt.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccPenaltyAmt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccPenaltyAmt.FieldName = "TranPreAcq"
        Me.gccPenaltyAmt.Name = "gccPenaltyAmt"
        Me.gccPenaltyAmt.OptionsColumn.AllowEdit = False
        Me.gccPenaltyAmt.OptionsColumn.ReadOnly = True
        Me.gccPenaltyAmt.Visible = True
        Me.gccPenaltyAmt.VisibleIndex = 9
        '
        'gccSCNetProceed
        '
        Me.gccSCNetProceed.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccSCNetProceed.AppearanceCell.Options.UseBackColor = True
        Me.gccSCNetProceed.Caption = "gccSCNetProceed"
        Me.gccSCNetProceed.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccSCNetProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccSCNetProceed.FieldName = "SCNetProceed"
        Me.gccSCNetProceed.Name = "gccSCNetProceed"
        Me.gccSCNetProceed.OptionsColumn.AllowEdit = False
        Me.gccSCNetProceed.OptionsColumn.ReadOnly = True
        Me.gccSCNetProceed.Visible = True
        Me.gccSCNetProceed.VisibleIndex = 10
        '
        'gccEventTrxID
        '
        Me.gccEventTrxID.Caption = "gccEventTrxID"
        Me.gccEventTrxID.FieldName = "qEventTrxID"
        Me.gccEventTrxID.Name = "gccEventTrxID"
        Me.gccEventTrxID.OptionsColumn.AllowEdit = False
        Me.gccEventTrxID.OptionsColumn.ReadOnly = True
        Me.gccEventTrxID.Visible = True
        Me.gccEventTrxID.VisibleIndex = 11
        '
        'gccParcelID
        '
        Me.gccParcelID.Caption = "gccParcelID"
        Me.gccParcelID.FieldName = "ParcelID"
        Me.gccParcelID.Name = "gccParcelID"
        Me.gccParcelID.OptionsColumn.AllowEdit = False
        Me.gccParcelID.OptionsColumn.ReadOnly = True
        Me.gccParcelID.Visible = True
        Me.gccParcelID.VisibleIndex = 12
        '
        'gccMasterID
        '
        Me.gccMasterID.Caption = "gccMasterID"
        Me.gccMasterID.FieldName = "qMasterID"
        Me.gccMasterID.Name = "gccMasterID"
        Me.gccMasterID.OptionsColumn.AllowEdit = False
        Me.gccMasterID.OptionsColumn.ReadOnly = True
        Me.gccMasterID.Visible = True
        Me.gccMasterID.VisibleIndex = 13
        '
        'FormRLTransactionList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1052, 583)
        Me.Controls.Add(Me.gcLoanTran)
        Me.Controls.Add(Me.PanelAction)
        Me.Controls.Add(Me.grpLoanFilter)
        Me.Name = "FormRLTransactionList"
        Me.Text = "FormRLTransactionList"
        CType(Me.grpLoanFilter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpLoanFilter.ResumeLayout(False)
        Me.grpLoanFilter.PerformLayout()
        CType(Me.cmbTranCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpTradeDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbLoanAccCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelAction, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelAction.ResumeLayout(False)
        CType(Me.grpReversal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpReversal.ResumeLayout(False)
        Me.grpReversal.PerformLayout()
        CType(Me.dtpRevAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpRevAccDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpRevDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpRevDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcLoanTran, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvLoanTran, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpLoanTrn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpLoanFilter As DevExpress.XtraEditors.GroupControl
    Friend WithEvents cmbTranCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblTranCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTradeDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpTradeDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents btnList As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmbLoanAccCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblLoanAccCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelAction As DevExpress.XtraEditors.PanelControl
    Friend WithEvents grpReversal As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblRevAccDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRevDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpRevAccDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtpRevDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents btnSelect As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnReverse As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gcLoanTran As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvLoanTran As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gccSelect As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccLoanAccCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccTrnCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccPrincipalOS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccPrincipalAmt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccInterestAmt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccExpenses As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccExRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccPenaltyAmt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccSCNetProceed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccEventTrxID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccParcelID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccMasterID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents dvpLoanTrn As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
End Class
