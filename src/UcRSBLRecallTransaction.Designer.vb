<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcRSBLRecallTransaction
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRSBLRecallTransaction))
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.PnFooter = New DevExpress.XtraEditors.PanelControl()
        Me.PnSave = New DevExpress.XtraEditors.PanelControl()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.GridTran = New DevExpress.XtraGrid.GridControl()
        Me.GridViewTran = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GvColCPName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColPurchaseDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColSettleDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColMaturityDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColParcelID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColUnit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColRecallQty = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GrpStock = New DevExpress.XtraEditors.GroupControl()
        Me.CmbRecallReturn = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LblRecallReturn = New DevExpress.XtraEditors.LabelControl()
        Me.LblRecallDate = New DevExpress.XtraEditors.LabelControl()
        Me.DtRecallDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblSettleDate = New DevExpress.XtraEditors.LabelControl()
        Me.DtSettleDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblRecallUnit = New DevExpress.XtraEditors.LabelControl()
        Me.TxtRecallUnit = New DevExpress.XtraEditors.TextEdit()
        Me.CmbSecCode = New FendarenControls.FendarenLookUpEdit()
        Me.LblSecCode = New DevExpress.XtraEditors.LabelControl()
        Me.DvpSave = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnFooter.SuspendLayout()
        CType(Me.PnSave, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnSave.SuspendLayout()
        CType(Me.GridTran, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewTran, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpStock, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpStock.SuspendLayout()
        CType(Me.CmbRecallReturn.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtRecallDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtRecallDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtSettleDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtSettleDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtRecallUnit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbSecCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DvpSave, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PnFooter
        '
        Me.PnFooter.Controls.Add(Me.PnSave)
        Me.PnFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnFooter.Location = New System.Drawing.Point(0, 531)
        Me.PnFooter.Name = "PnFooter"
        Me.PnFooter.Size = New System.Drawing.Size(800, 69)
        Me.PnFooter.TabIndex = 1
        '
        'PnSave
        '
        Me.PnSave.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PnSave.Controls.Add(Me.BtnSave)
        Me.PnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.PnSave.Location = New System.Drawing.Point(629, 2)
        Me.PnSave.Name = "PnSave"
        Me.PnSave.Size = New System.Drawing.Size(169, 65)
        Me.PnSave.TabIndex = 5
        '
        'BtnSave
        '
        Me.BtnSave.Image = CType(resources.GetObject("BtnSave.Image"), System.Drawing.Image)
        Me.BtnSave.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnSave.Location = New System.Drawing.Point(66, 4)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(100, 56)
        Me.BtnSave.TabIndex = 6
        Me.BtnSave.Text = "BtnSave"
        '
        'GridTran
        '
        Me.GridTran.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridTran.Enabled = False
        Me.GridTran.Location = New System.Drawing.Point(0, 210)
        Me.GridTran.MainView = Me.GridViewTran
        Me.GridTran.Name = "GridTran"
        Me.GridTran.Size = New System.Drawing.Size(800, 321)
        Me.GridTran.TabIndex = 5
        Me.GridTran.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewTran})
        '
        'GridViewTran
        '
        Me.GridViewTran.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GvColCPName, Me.GvColFundCode, Me.GvColPurchaseDate, Me.GvColSettleDate, Me.GvColMaturityDate, Me.GvColParcelID, Me.GvColUnit, Me.GvColRecallQty})
        Me.GridViewTran.GridControl = Me.GridTran
        Me.GridViewTran.Name = "GridViewTran"
        Me.GridViewTran.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridViewTran.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewTran.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.GridViewTran.OptionsView.ShowFooter = True
        '
        'GvColCPName
        '
        Me.GvColCPName.Caption = "GvColCPName"
        Me.GvColCPName.FieldName = "CPName"
        Me.GvColCPName.MaxWidth = 250
        Me.GvColCPName.Name = "GvColCPName"
        Me.GvColCPName.OptionsColumn.AllowEdit = False
        Me.GvColCPName.Visible = True
        Me.GvColCPName.VisibleIndex = 0
        '
        'GvColFundCode
        '
        Me.GvColFundCode.Caption = "GvColFundCode"
        Me.GvColFundCode.FieldName = "qFundCode"
        Me.GvColFundCode.MaxWidth = 250
        Me.GvColFundCode.Name = "GvColFundCode"
        Me.GvColFundCode.OptionsColumn.AllowEdit = False
        Me.GvColFundCode.Visible = True
        Me.GvColFundCode.VisibleIndex = 1
        '
        'GvColPurchaseDate
        '
        Me.GvColPurchaseDate.Caption = "GvColPurchaseDate"
        Me.GvColPurchaseDate.FieldName = "PurchaseDate"
        Me.GvColPurchaseDate.MaxWidth = 100
        Me.GvColPurchaseDate.Name = "GvColPurchaseDate"
        Me.GvColPurchaseDate.OptionsColumn.AllowEdit = False
        Me.GvColPurchaseDate.Visible = True
        Me.GvColPurchaseDate.VisibleIndex = 2
        '
        'GvColSettleDate
        '
        Me.GvColSettleDate.Caption = "GvColSettleDate"
        Me.GvColSettleDate.FieldName = "SettleDate"
        Me.GvColSettleDate.MaxWidth = 100
        Me.GvColSettleDate.Name = "GvColSettleDate"
        Me.GvColSettleDate.OptionsColumn.AllowEdit = False
        Me.GvColSettleDate.Visible = True
        Me.GvColSettleDate.VisibleIndex = 3
        '
        'GvColMaturityDate
        '
        Me.GvColMaturityDate.Caption = "GvColMaturityDate"
        Me.GvColMaturityDate.FieldName = "MaturityDate"
        Me.GvColMaturityDate.MaxWidth = 100
        Me.GvColMaturityDate.Name = "GvColMaturityDate"
        Me.GvColMaturityDate.OptionsColumn.AllowEdit = False
        Me.GvColMaturityDate.Visible = True
        Me.GvColMaturityDate.VisibleIndex = 4
        '
        'GvColParcelID
        '
        Me.GvColParcelID.Caption = "GvColParcelID"
        Me.GvColParcelID.FieldName = "ParcelID"
        Me.GvColParcelID.MaxWidth = 100
        Me.GvColParcelID.Name = "GvColParcelID"
        Me.GvColParcelID.OptionsColumn.AllowEdit = False
        Me.GvColParcelID.Visible = True
        Me.GvColParcelID.VisibleIndex = 5
        '
        'GvColUnit
        '
        Me.GvColUnit.Caption = "GvColUnit"
        Me.GvColUnit.DisplayFormat.FormatString = "{0:n}"
        Me.GvColUnit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColUnit.FieldName = "UnitFaceValue"
        Me.GvColUnit.MaxWidth = 200
        Me.GvColUnit.Name = "GvColUnit"
        Me.GvColUnit.OptionsColumn.AllowEdit = False
        Me.GvColUnit.Visible = True
        Me.GvColUnit.VisibleIndex = 6
        '
        'GvColRecallQty
        '
        Me.GvColRecallQty.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GvColRecallQty.AppearanceCell.Options.UseBackColor = True
        Me.GvColRecallQty.Caption = "GvColRecallQty"
        Me.GvColRecallQty.DisplayFormat.FormatString = "{0:n}"
        Me.GvColRecallQty.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColRecallQty.FieldName = "RecallQty"
        Me.GvColRecallQty.MaxWidth = 200
        Me.GvColRecallQty.Name = "GvColRecallQty"
        Me.GvColRecallQty.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "RecallQty", "{0:n}")})
        Me.GvColRecallQty.Visible = True
        Me.GvColRecallQty.VisibleIndex = 7
        '
        'GrpStock
        '
        Me.GrpStock.Controls.Add(Me.CmbRecallReturn)
        Me.GrpStock.Controls.Add(Me.LblRecallReturn)
        Me.GrpStock.Controls.Add(Me.LblRecallDate)
        Me.GrpStock.Controls.Add(Me.DtRecallDate)
        Me.GrpStock.Controls.Add(Me.LblSettleDate)
        Me.GrpStock.Controls.Add(Me.DtSettleDate)
        Me.GrpStock.Controls.Add(Me.LblRecallUnit)
        Me.GrpStock.Controls.Add(Me.TxtRecallUnit)
        Me.GrpStock.Controls.Add(Me.CmbSecCode)
        Me.GrpStock.Controls.Add(Me.LblSecCode)
        Me.GrpStock.Dock = System.Windows.Forms.DockStyle.Top
        Me.GrpStock.Location = New System.Drawing.Point(0, 0)
        Me.GrpStock.Name = "GrpStock"
        Me.GrpStock.Size = New System.Drawing.Size(800, 210)
        Me.GrpStock.TabIndex = 3
        Me.GrpStock.Text = "GrpStock"
        '
        'CmbRecallReturn
        '
        Me.CmbRecallReturn.Location = New System.Drawing.Point(197, 44)
        Me.CmbRecallReturn.Name = "CmbRecallReturn"
        Me.CmbRecallReturn.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbRecallReturn.Properties.Appearance.Options.UseBackColor = True
        Me.CmbRecallReturn.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbRecallReturn.Properties.Items.AddRange(New Object() {"Recall", "Return"})
        Me.CmbRecallReturn.Size = New System.Drawing.Size(100, 20)
        Me.CmbRecallReturn.TabIndex = 0
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.DvpSave.SetValidationRule(Me.CmbRecallReturn, ConditionValidationRule1)
        '
        'LblRecallReturn
        '
        Me.LblRecallReturn.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblRecallReturn.Location = New System.Drawing.Point(44, 43)
        Me.LblRecallReturn.Name = "LblRecallReturn"
        Me.LblRecallReturn.Size = New System.Drawing.Size(147, 22)
        Me.LblRecallReturn.TabIndex = 26
        Me.LblRecallReturn.Text = "LblRecallReturn"
        '
        'LblRecallDate
        '
        Me.LblRecallDate.Location = New System.Drawing.Point(44, 135)
        Me.LblRecallDate.Name = "LblRecallDate"
        Me.LblRecallDate.Size = New System.Drawing.Size(64, 13)
        Me.LblRecallDate.TabIndex = 25
        Me.LblRecallDate.Text = "LblRecallDate"
        '
        'DtRecallDate
        '
        Me.DtRecallDate.EditValue = Nothing
        Me.DtRecallDate.Location = New System.Drawing.Point(196, 132)
        Me.DtRecallDate.Name = "DtRecallDate"
        Me.DtRecallDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.DtRecallDate.Properties.Appearance.Options.UseBackColor = True
        Me.DtRecallDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DtRecallDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DtRecallDate.Size = New System.Drawing.Size(150, 20)
        Me.DtRecallDate.TabIndex = 3
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.DvpSave.SetValidationRule(Me.DtRecallDate, ConditionValidationRule2)
        '
        'LblSettleDate
        '
        Me.LblSettleDate.Location = New System.Drawing.Point(44, 161)
        Me.LblSettleDate.Name = "LblSettleDate"
        Me.LblSettleDate.Size = New System.Drawing.Size(64, 13)
        Me.LblSettleDate.TabIndex = 23
        Me.LblSettleDate.Text = "LblSettleDate"
        '
        'DtSettleDate
        '
        Me.DtSettleDate.EditValue = Nothing
        Me.DtSettleDate.Location = New System.Drawing.Point(196, 158)
        Me.DtSettleDate.Name = "DtSettleDate"
        Me.DtSettleDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.DtSettleDate.Properties.Appearance.Options.UseBackColor = True
        Me.DtSettleDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DtSettleDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DtSettleDate.Size = New System.Drawing.Size(150, 20)
        Me.DtSettleDate.TabIndex = 4
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.DvpSave.SetValidationRule(Me.DtSettleDate, ConditionValidationRule3)
        '
        'LblRecallUnit
        '
        Me.LblRecallUnit.Location = New System.Drawing.Point(44, 99)
        Me.LblRecallUnit.Name = "LblRecallUnit"
        Me.LblRecallUnit.Size = New System.Drawing.Size(60, 13)
        Me.LblRecallUnit.TabIndex = 10
        Me.LblRecallUnit.Text = "LblRecallUnit"
        '
        'TxtRecallUnit
        '
        Me.TxtRecallUnit.EditValue = ""
        Me.TxtRecallUnit.Location = New System.Drawing.Point(196, 96)
        Me.TxtRecallUnit.Name = "TxtRecallUnit"
        Me.TxtRecallUnit.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtRecallUnit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 15.0!)
        Me.TxtRecallUnit.Properties.Appearance.Options.UseBackColor = True
        Me.TxtRecallUnit.Properties.Appearance.Options.UseFont = True
        Me.TxtRecallUnit.Properties.Appearance.Options.UseTextOptions = True
        Me.TxtRecallUnit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtRecallUnit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtRecallUnit.Size = New System.Drawing.Size(250, 30)
        Me.TxtRecallUnit.TabIndex = 2
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.DvpSave.SetValidationRule(Me.TxtRecallUnit, ConditionValidationRule4)
        '
        'CmbSecCode
        '
        Me.CmbSecCode.Location = New System.Drawing.Point(197, 70)
        Me.CmbSecCode.Name = "CmbSecCode"
        Me.CmbSecCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbSecCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbSecCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "...", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject2, "", Nothing, Nothing, False)})
        Me.CmbSecCode.Properties.DropDownRows = 8
        Me.CmbSecCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbSecCode.Properties.HotTrackItems = False
        Me.CmbSecCode.Properties.NullText = ""
        Me.CmbSecCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbSecCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbSecCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbSecCode.Size = New System.Drawing.Size(150, 20)
        Me.CmbSecCode.TabIndex = 1
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.DvpSave.SetValidationRule(Me.CmbSecCode, ConditionValidationRule5)
        '
        'LblSecCode
        '
        Me.LblSecCode.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblSecCode.Location = New System.Drawing.Point(44, 69)
        Me.LblSecCode.Name = "LblSecCode"
        Me.LblSecCode.Size = New System.Drawing.Size(125, 22)
        Me.LblSecCode.TabIndex = 3
        Me.LblSecCode.Text = "LblSecCode"
        '
        'DvpSave
        '
        Me.DvpSave.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'UcRSBLRecallTransaction
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GridTran)
        Me.Controls.Add(Me.GrpStock)
        Me.Controls.Add(Me.PnFooter)
        Me.Name = "UcRSBLRecallTransaction"
        Me.Size = New System.Drawing.Size(800, 600)
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnFooter.ResumeLayout(False)
        CType(Me.PnSave, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnSave.ResumeLayout(False)
        CType(Me.GridTran, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewTran, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpStock, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpStock.ResumeLayout(False)
        Me.GrpStock.PerformLayout()
        CType(Me.CmbRecallReturn.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtRecallDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtRecallDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtSettleDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtSettleDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtRecallUnit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbSecCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DvpSave, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PnFooter As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GridTran As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewTran As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GrpStock As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CmbSecCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblSecCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblRecallUnit As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtRecallUnit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblSettleDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DtSettleDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents PnSave As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblRecallDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DtRecallDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents GvColParcelID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColUnit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColPurchaseDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColRecallQty As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColCPName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColSettleDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColMaturityDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CmbRecallReturn As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LblRecallReturn As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DvpSave As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
End Class
