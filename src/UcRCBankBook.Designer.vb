<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcRCBankBook
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim CompareAgainstControlValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.CompareAgainstControlValidationRule = New DevExpress.XtraEditors.DXErrorProvider.CompareAgainstControlValidationRule()
        Dim CompareAgainstControlValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.CompareAgainstControlValidationRule = New DevExpress.XtraEditors.DXErrorProvider.CompareAgainstControlValidationRule()
        Dim StyleFormatCondition8 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition6 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition4 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition2 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.dtpEndDate = New DevExpress.XtraEditors.DateEdit()
        Me.dtpStartDate = New DevExpress.XtraEditors.DateEdit()
        Me.gcDesc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcDebitAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcCreditAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcBalance = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GrpCtrlBnk = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.gcBnkDetails = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gcAccDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcKeyInBy = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcKeyInDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.btnExcel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.btnView = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbBank = New FendarenControls.FendarenLookUpEdit()
        Me.cmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblBank = New DevExpress.XtraEditors.LabelControl()
        Me.lblFundCode = New DevExpress.XtraEditors.LabelControl()
        Me.lblEndDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblStartDate = New DevExpress.XtraEditors.LabelControl()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.dvpView = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider()
        Me.lblCurrName = New DevExpress.XtraEditors.LabelControl()
        CType(Me.dtpEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEndDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpStartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpStartDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpCtrlBnk, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpCtrlBnk.SuspendLayout()
        Me.XtraScrollableControl1.SuspendLayout()
        CType(Me.gcBnkDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.cmbBank.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dtpEndDate
        '
        Me.dtpEndDate.EditValue = Nothing
        Me.dtpEndDate.Location = New System.Drawing.Point(176, 48)
        Me.dtpEndDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtpEndDate.Name = "dtpEndDate"
        Me.dtpEndDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpEndDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpEndDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpEndDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpEndDate.Size = New System.Drawing.Size(171, 22)
        Me.dtpEndDate.TabIndex = 2
        CompareAgainstControlValidationRule2.CompareControlOperator = DevExpress.XtraEditors.DXErrorProvider.CompareControlOperator.GreaterOrEqual
        CompareAgainstControlValidationRule2.Control = Me.dtpStartDate
        CompareAgainstControlValidationRule2.ErrorText = "This value is not valid"
        Me.dvpView.SetValidationRule(Me.dtpEndDate, CompareAgainstControlValidationRule2)
        '
        'dtpStartDate
        '
        Me.dtpStartDate.EditValue = Nothing
        Me.dtpStartDate.Location = New System.Drawing.Point(176, 16)
        Me.dtpStartDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtpStartDate.Name = "dtpStartDate"
        Me.dtpStartDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpStartDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpStartDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpStartDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpStartDate.Size = New System.Drawing.Size(171, 22)
        Me.dtpStartDate.TabIndex = 1
        CompareAgainstControlValidationRule1.CompareControlOperator = DevExpress.XtraEditors.DXErrorProvider.CompareControlOperator.LessOrEqual
        CompareAgainstControlValidationRule1.Control = Me.dtpEndDate
        CompareAgainstControlValidationRule1.ErrorText = "This value is not valid"
        Me.dvpView.SetValidationRule(Me.dtpStartDate, CompareAgainstControlValidationRule1)
        '
        'gcDesc
        '
        Me.gcDesc.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gcDesc.AppearanceHeader.Options.UseFont = True
        Me.gcDesc.Caption = "gcDesc"
        Me.gcDesc.FieldName = "TranDesc"
        Me.gcDesc.Name = "gcDesc"
        Me.gcDesc.Visible = True
        Me.gcDesc.VisibleIndex = 1
        Me.gcDesc.Width = 136
        '
        'gcDebitAmt
        '
        Me.gcDebitAmt.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gcDebitAmt.AppearanceHeader.Options.UseFont = True
        Me.gcDebitAmt.Caption = "gcDebitAmt"
        Me.gcDebitAmt.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.gcDebitAmt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcDebitAmt.FieldName = "AmountDR"
        Me.gcDebitAmt.Name = "gcDebitAmt"
        Me.gcDebitAmt.OptionsColumn.AllowEdit = False
        Me.gcDebitAmt.OptionsFilter.AllowAutoFilter = False
        Me.gcDebitAmt.OptionsFilter.AllowFilter = False
        Me.gcDebitAmt.Visible = True
        Me.gcDebitAmt.VisibleIndex = 2
        '
        'gcCreditAmt
        '
        Me.gcCreditAmt.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gcCreditAmt.AppearanceHeader.Options.UseFont = True
        Me.gcCreditAmt.Caption = "gcCreditAmt"
        Me.gcCreditAmt.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.gcCreditAmt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcCreditAmt.FieldName = "AmountCR"
        Me.gcCreditAmt.Name = "gcCreditAmt"
        Me.gcCreditAmt.OptionsColumn.AllowEdit = False
        Me.gcCreditAmt.OptionsFilter.AllowAutoFilter = False
        Me.gcCreditAmt.OptionsFilter.AllowFilter = False
        Me.gcCreditAmt.Visible = True
        Me.gcCreditAmt.VisibleIndex = 3
        Me.gcCreditAmt.Width = 150
        '
        'gcBalance
        '
        Me.gcBalance.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gcBalance.AppearanceHeader.Options.UseFont = True
        Me.gcBalance.Caption = "gcBalance"
        Me.gcBalance.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.gcBalance.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcBalance.FieldName = "CalBal"
        Me.gcBalance.Name = "gcBalance"
        Me.gcBalance.OptionsFilter.AllowAutoFilter = False
        Me.gcBalance.Visible = True
        Me.gcBalance.VisibleIndex = 4
        Me.gcBalance.Width = 150
        '
        'GrpCtrlBnk
        '
        Me.GrpCtrlBnk.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GrpCtrlBnk.AppearanceCaption.Options.UseFont = True
        Me.GrpCtrlBnk.Controls.Add(Me.XtraScrollableControl1)
        Me.GrpCtrlBnk.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpCtrlBnk.Location = New System.Drawing.Point(0, 0)
        Me.GrpCtrlBnk.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GrpCtrlBnk.Name = "GrpCtrlBnk"
        Me.GrpCtrlBnk.Size = New System.Drawing.Size(1141, 597)
        Me.GrpCtrlBnk.TabIndex = 33333
        Me.GrpCtrlBnk.Text = "GrpCtrlBnk"
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Controls.Add(Me.gcBnkDetails)
        Me.XtraScrollableControl1.Controls.Add(Me.PanelControl1)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(2, 20)
        Me.XtraScrollableControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(1137, 575)
        Me.XtraScrollableControl1.TabIndex = 0
        '
        'gcBnkDetails
        '
        Me.gcBnkDetails.Cursor = System.Windows.Forms.Cursors.Default
        Me.gcBnkDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcBnkDetails.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcBnkDetails.Location = New System.Drawing.Point(0, 155)
        Me.gcBnkDetails.MainView = Me.GridView1
        Me.gcBnkDetails.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcBnkDetails.Name = "gcBnkDetails"
        Me.gcBnkDetails.Size = New System.Drawing.Size(1137, 420)
        Me.gcBnkDetails.TabIndex = 8
        Me.gcBnkDetails.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gcAccDate, Me.gcDesc, Me.gcDebitAmt, Me.gcCreditAmt, Me.gcBalance, Me.gcKeyInBy, Me.gcKeyInDate})
        StyleFormatCondition8.Appearance.BackColor = System.Drawing.Color.BurlyWood
        StyleFormatCondition8.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        StyleFormatCondition8.Appearance.Options.UseBackColor = True
        StyleFormatCondition8.Appearance.Options.UseFont = True
        StyleFormatCondition8.ApplyToRow = True
        StyleFormatCondition8.Column = Me.gcDesc
        StyleFormatCondition8.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition8.Value1 = "Open Balance"
        StyleFormatCondition6.Appearance.ForeColor = System.Drawing.Color.DarkRed
        StyleFormatCondition6.Appearance.Options.UseForeColor = True
        StyleFormatCondition6.Column = Me.gcDebitAmt
        StyleFormatCondition6.Condition = DevExpress.XtraGrid.FormatConditionEnum.Less
        StyleFormatCondition6.Value1 = 0.0R
        StyleFormatCondition4.Appearance.ForeColor = System.Drawing.Color.DarkRed
        StyleFormatCondition4.Appearance.Options.UseForeColor = True
        StyleFormatCondition4.Column = Me.gcCreditAmt
        StyleFormatCondition4.Condition = DevExpress.XtraGrid.FormatConditionEnum.Less
        StyleFormatCondition4.Value1 = 0.0R
        StyleFormatCondition2.Appearance.ForeColor = System.Drawing.Color.DarkRed
        StyleFormatCondition2.Appearance.Options.UseForeColor = True
        StyleFormatCondition2.Column = Me.gcBalance
        StyleFormatCondition2.Condition = DevExpress.XtraGrid.FormatConditionEnum.Less
        StyleFormatCondition2.Value1 = 0.0R
        StyleFormatCondition1.Appearance.BackColor = System.Drawing.Color.BurlyWood
        StyleFormatCondition1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        StyleFormatCondition1.Appearance.Options.UseBackColor = True
        StyleFormatCondition1.Appearance.Options.UseFont = True
        StyleFormatCondition1.ApplyToRow = True
        StyleFormatCondition1.Column = Me.gcDesc
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition1.Value1 = "End Balance"
        Me.GridView1.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition8, StyleFormatCondition6, StyleFormatCondition4, StyleFormatCondition2, StyleFormatCondition1})
        Me.GridView1.GridControl = Me.gcBnkDetails
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsCustomization.AllowFilter = False
        Me.GridView1.OptionsCustomization.AllowSort = False
        Me.GridView1.OptionsSelection.EnableAppearanceHideSelection = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'gcAccDate
        '
        Me.gcAccDate.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gcAccDate.AppearanceHeader.Options.UseFont = True
        Me.gcAccDate.Caption = "gcAccDate"
        Me.gcAccDate.DisplayFormat.FormatString = "d"
        Me.gcAccDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.gcAccDate.FieldName = "TrnDate"
        Me.gcAccDate.Name = "gcAccDate"
        Me.gcAccDate.Visible = True
        Me.gcAccDate.VisibleIndex = 0
        Me.gcAccDate.Width = 136
        '
        'gcKeyInBy
        '
        Me.gcKeyInBy.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gcKeyInBy.AppearanceHeader.Options.UseFont = True
        Me.gcKeyInBy.Caption = "gcKeyInBy"
        Me.gcKeyInBy.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.gcKeyInBy.FieldName = "KeyInBy"
        Me.gcKeyInBy.Name = "gcKeyInBy"
        Me.gcKeyInBy.Visible = True
        Me.gcKeyInBy.VisibleIndex = 5
        Me.gcKeyInBy.Width = 150
        '
        'gcKeyInDate
        '
        Me.gcKeyInDate.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gcKeyInDate.AppearanceHeader.Options.UseFont = True
        Me.gcKeyInDate.Caption = "gcKeyInDate"
        Me.gcKeyInDate.FieldName = "KeyInDate"
        Me.gcKeyInDate.Name = "gcKeyInDate"
        Me.gcKeyInDate.Visible = True
        Me.gcKeyInDate.VisibleIndex = 6
        Me.gcKeyInDate.Width = 159
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.lblCurrName)
        Me.PanelControl1.Controls.Add(Me.dtpEndDate)
        Me.PanelControl1.Controls.Add(Me.dtpStartDate)
        Me.PanelControl1.Controls.Add(Me.PanelControl2)
        Me.PanelControl1.Controls.Add(Me.cmbBank)
        Me.PanelControl1.Controls.Add(Me.cmbFundCode)
        Me.PanelControl1.Controls.Add(Me.lblBank)
        Me.PanelControl1.Controls.Add(Me.lblFundCode)
        Me.PanelControl1.Controls.Add(Me.lblEndDate)
        Me.PanelControl1.Controls.Add(Me.lblStartDate)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1137, 155)
        Me.PanelControl1.TabIndex = 0
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.btnExcel)
        Me.PanelControl2.Controls.Add(Me.btnPrint)
        Me.PanelControl2.Controls.Add(Me.btnView)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl2.Location = New System.Drawing.Point(695, 0)
        Me.PanelControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(442, 155)
        Me.PanelControl2.TabIndex = 9
        '
        'btnExcel
        '
        Me.btnExcel.Image = Global.ObreRo.My.Resources.Resources.Excel2
        Me.btnExcel.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnExcel.Location = New System.Drawing.Point(271, 66)
        Me.btnExcel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnExcel.Name = "btnExcel"
        Me.btnExcel.Size = New System.Drawing.Size(117, 69)
        Me.btnExcel.TabIndex = 7
        Me.btnExcel.Text = "btnExcel"
        '
        'btnPrint
        '
        Me.btnPrint.Image = Global.ObreRo.My.Resources.Resources.Print
        Me.btnPrint.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnPrint.Location = New System.Drawing.Point(147, 66)
        Me.btnPrint.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(117, 69)
        Me.btnPrint.TabIndex = 6
        Me.btnPrint.Text = "btnPrint"
        '
        'btnView
        '
        Me.btnView.Image = Global.ObreRo.My.Resources.Resources.Search
        Me.btnView.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnView.Location = New System.Drawing.Point(23, 66)
        Me.btnView.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnView.Name = "btnView"
        Me.btnView.Size = New System.Drawing.Size(117, 69)
        Me.btnView.TabIndex = 5
        Me.btnView.Text = "btnView"
        '
        'cmbBank
        '
        Me.cmbBank.Location = New System.Drawing.Point(176, 114)
        Me.cmbBank.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbBank.Name = "cmbBank"
        Me.cmbBank.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbBank.Properties.Appearance.Options.UseBackColor = True
        Me.cmbBank.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbBank.Properties.DropDownRows = 8
        Me.cmbBank.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbBank.Properties.HotTrackItems = False
        Me.cmbBank.Properties.NullText = ""
        Me.cmbBank.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbBank.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbBank.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbBank.Size = New System.Drawing.Size(171, 22)
        Me.cmbBank.TabIndex = 4
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpView.SetValidationRule(Me.cmbBank, ConditionValidationRule2)
        '
        'cmbFundCode
        '
        Me.cmbFundCode.Location = New System.Drawing.Point(176, 82)
        Me.cmbFundCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFundCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbFundCode.Properties.DropDownRows = 8
        Me.cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFundCode.Properties.HotTrackItems = False
        Me.cmbFundCode.Properties.NullText = ""
        Me.cmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.Size = New System.Drawing.Size(171, 22)
        Me.cmbFundCode.TabIndex = 3
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpView.SetValidationRule(Me.cmbFundCode, ConditionValidationRule1)
        '
        'lblBank
        '
        Me.lblBank.Location = New System.Drawing.Point(45, 116)
        Me.lblBank.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblBank.Name = "lblBank"
        Me.lblBank.Size = New System.Drawing.Size(41, 16)
        Me.lblBank.TabIndex = 4
        Me.lblBank.Text = "lblBank"
        '
        'lblFundCode
        '
        Me.lblFundCode.Location = New System.Drawing.Point(45, 84)
        Me.lblFundCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblFundCode.Name = "lblFundCode"
        Me.lblFundCode.Size = New System.Drawing.Size(70, 16)
        Me.lblFundCode.TabIndex = 3
        Me.lblFundCode.Text = "lblFundCode"
        '
        'lblEndDate
        '
        Me.lblEndDate.Location = New System.Drawing.Point(45, 49)
        Me.lblEndDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblEndDate.Name = "lblEndDate"
        Me.lblEndDate.Size = New System.Drawing.Size(60, 16)
        Me.lblEndDate.TabIndex = 2
        Me.lblEndDate.Text = "lblEndDate"
        '
        'lblStartDate
        '
        Me.lblStartDate.Location = New System.Drawing.Point(45, 17)
        Me.lblStartDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblStartDate.Name = "lblStartDate"
        Me.lblStartDate.Size = New System.Drawing.Size(67, 16)
        Me.lblStartDate.TabIndex = 1
        Me.lblStartDate.Text = "lblStartDate"
        '
        'lblCurrName
        '
        Me.lblCurrName.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrName.Appearance.ForeColor = System.Drawing.Color.DarkBlue
        Me.lblCurrName.Location = New System.Drawing.Point(391, 116)
        Me.lblCurrName.Name = "lblCurrName"
        Me.lblCurrName.Size = New System.Drawing.Size(77, 16)
        Me.lblCurrName.TabIndex = 10
        Me.lblCurrName.Text = "lblCurrName"
        '
        'UcRCBankBook
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GrpCtrlBnk)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "UcRCBankBook"
        Me.Size = New System.Drawing.Size(1141, 597)
        CType(Me.dtpEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEndDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpStartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpStartDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpCtrlBnk, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpCtrlBnk.ResumeLayout(False)
        Me.XtraScrollableControl1.ResumeLayout(False)
        CType(Me.gcBnkDetails, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.cmbBank.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GrpCtrlBnk As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents gcBnkDetails As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btnView As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblBank As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFundCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblEndDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblStartDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbBank As FendarenControls.FendarenLookUpEdit
    Friend WithEvents cmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnExcel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gcAccDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcDesc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcDebitAmt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcCreditAmt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcBalance As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcKeyInBy As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcKeyInDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents dtpEndDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtpStartDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents dvpView As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents lblCurrName As DevExpress.XtraEditors.LabelControl
End Class
