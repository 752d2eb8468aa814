<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCRBBondImpairment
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
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.GcBondImpairment = New DevExpress.XtraEditors.GroupControl()
        Me.btnEnquiry = New DevExpress.XtraEditors.SimpleButton()
        Me.dtpImpairDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblImpairtmentDate = New DevExpress.XtraEditors.LabelControl()
        Me.cmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.cmbStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.LblFundCode = New DevExpress.XtraEditors.LabelControl()
        Me.LblStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.gcBndImpairment = New DevExpress.XtraGrid.GridControl()
        Me.gvBndImpairment = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccMasterID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFreezeDT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColMaturityDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccHolding = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcFreeze = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColPurchaseYield = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColValueYield = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColAccruedInterest = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemButtonEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        CType(Me.GcBondImpairment, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GcBondImpairment.SuspendLayout()
        CType(Me.dtpImpairDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpImpairDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcBndImpairment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvBndImpairment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GcBondImpairment
        '
        Me.GcBondImpairment.Controls.Add(Me.btnEnquiry)
        Me.GcBondImpairment.Controls.Add(Me.dtpImpairDate)
        Me.GcBondImpairment.Controls.Add(Me.LblImpairtmentDate)
        Me.GcBondImpairment.Controls.Add(Me.cmbFundCode)
        Me.GcBondImpairment.Controls.Add(Me.cmbStockCode)
        Me.GcBondImpairment.Controls.Add(Me.LblFundCode)
        Me.GcBondImpairment.Controls.Add(Me.LblStockCode)
        Me.GcBondImpairment.Dock = System.Windows.Forms.DockStyle.Top
        Me.GcBondImpairment.Location = New System.Drawing.Point(0, 0)
        Me.GcBondImpairment.Name = "GcBondImpairment"
        Me.GcBondImpairment.Size = New System.Drawing.Size(850, 106)
        Me.GcBondImpairment.TabIndex = 39
        Me.GcBondImpairment.Text = "GcBondImpairment"
        '
        'btnEnquiry
        '
        Me.btnEnquiry.Image = My.Resources.Resources.Search
        Me.btnEnquiry.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnEnquiry.Location = New System.Drawing.Point(312, 43)
        Me.btnEnquiry.Name = "btnEnquiry"
        Me.btnEnquiry.Size = New System.Drawing.Size(89, 56)
        ToolTipTitleItem1.Text = "Enquiry"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Press To Enquiry Data"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.btnEnquiry.SuperTip = SuperToolTip1
        Me.btnEnquiry.TabIndex = 70
        Me.btnEnquiry.TabStop = False
        Me.btnEnquiry.Text = "btnEnquiry"
        '
        'dtpImpairDate
        '
        Me.dtpImpairDate.EditValue = Nothing
        Me.dtpImpairDate.Location = New System.Drawing.Point(122, 27)
        Me.dtpImpairDate.Name = "dtpImpairDate"
        Me.dtpImpairDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpImpairDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpImpairDate.Size = New System.Drawing.Size(150, 20)
        Me.dtpImpairDate.TabIndex = 69
        '
        'LblImpairtmentDate
        '
        Me.LblImpairtmentDate.Location = New System.Drawing.Point(14, 30)
        Me.LblImpairtmentDate.Name = "LblImpairtmentDate"
        Me.LblImpairtmentDate.Size = New System.Drawing.Size(94, 13)
        Me.LblImpairtmentDate.TabIndex = 68
        Me.LblImpairtmentDate.Text = "LblImpairtmentDate"
        '
        'cmbFundCode
        '
        Me.cmbFundCode.Location = New System.Drawing.Point(122, 53)
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.cmbFundCode.Properties.DropDownRows = 8
        Me.cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFundCode.Properties.HotTrackItems = False
        Me.cmbFundCode.Properties.NullText = ""
        Me.cmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.Size = New System.Drawing.Size(175, 20)
        Me.cmbFundCode.TabIndex = 28
        '
        'cmbStockCode
        '
        Me.cmbStockCode.Location = New System.Drawing.Point(122, 79)
        Me.cmbStockCode.Name = "cmbStockCode"
        Me.cmbStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.cmbStockCode.Properties.DropDownRows = 8
        Me.cmbStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbStockCode.Properties.HotTrackItems = False
        Me.cmbStockCode.Properties.NullText = ""
        Me.cmbStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbStockCode.Size = New System.Drawing.Size(175, 20)
        Me.cmbStockCode.TabIndex = 27
        '
        'LblFundCode
        '
        Me.LblFundCode.Location = New System.Drawing.Point(14, 56)
        Me.LblFundCode.Name = "LblFundCode"
        Me.LblFundCode.Size = New System.Drawing.Size(62, 13)
        Me.LblFundCode.TabIndex = 12
        Me.LblFundCode.Text = "LblFundCode"
        '
        'LblStockCode
        '
        Me.LblStockCode.Location = New System.Drawing.Point(14, 82)
        Me.LblStockCode.Name = "LblStockCode"
        Me.LblStockCode.Size = New System.Drawing.Size(64, 13)
        Me.LblStockCode.TabIndex = 10
        Me.LblStockCode.Text = "LblStockCode"
        '
        'gcBndImpairment
        '
        Me.gcBndImpairment.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcBndImpairment.Location = New System.Drawing.Point(0, 106)
        Me.gcBndImpairment.MainView = Me.gvBndImpairment
        Me.gcBndImpairment.Name = "gcBndImpairment"
        Me.gcBndImpairment.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemButtonEdit1})
        Me.gcBndImpairment.Size = New System.Drawing.Size(850, 388)
        Me.gcBndImpairment.TabIndex = 40
        Me.gcBndImpairment.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvBndImpairment})
        '
        'gvBndImpairment
        '
        Me.gvBndImpairment.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccMasterID, Me.gccStockCode, Me.gccFundCode, Me.gccFreezeDT, Me.GvColMaturityDate, Me.gccHolding, Me.gcFreeze, Me.gvColPrice, Me.gvColPurchaseYield, Me.gvColValueYield, Me.gvColAccruedInterest})
        Me.gvBndImpairment.GridControl = Me.gcBndImpairment
        Me.gvBndImpairment.Name = "gvBndImpairment"
        Me.gvBndImpairment.OptionsLayout.Columns.StoreAppearance = True
        Me.gvBndImpairment.OptionsLayout.StoreAppearance = True
        Me.gvBndImpairment.OptionsView.ShowGroupPanel = False
        '
        'gccMasterID
        '
        Me.gccMasterID.Caption = "Master ID"
        Me.gccMasterID.FieldName = "qMasterID"
        Me.gccMasterID.Name = "gccMasterID"
        Me.gccMasterID.OptionsColumn.AllowEdit = False
        Me.gccMasterID.Visible = True
        Me.gccMasterID.VisibleIndex = 2
        '
        'gccStockCode
        '
        Me.gccStockCode.Caption = "Stock Code"
        Me.gccStockCode.FieldName = "qStockCode"
        Me.gccStockCode.Name = "gccStockCode"
        Me.gccStockCode.OptionsColumn.AllowEdit = False
        Me.gccStockCode.OptionsColumn.ReadOnly = True
        Me.gccStockCode.UnboundType = DevExpress.Data.UnboundColumnType.String
        Me.gccStockCode.Visible = True
        Me.gccStockCode.VisibleIndex = 0
        Me.gccStockCode.Width = 80
        '
        'gccFundCode
        '
        Me.gccFundCode.Caption = "Fund Code"
        Me.gccFundCode.FieldName = "qFundCode"
        Me.gccFundCode.Name = "gccFundCode"
        Me.gccFundCode.OptionsColumn.AllowEdit = False
        Me.gccFundCode.OptionsColumn.ReadOnly = True
        Me.gccFundCode.UnboundType = DevExpress.Data.UnboundColumnType.String
        Me.gccFundCode.Visible = True
        Me.gccFundCode.VisibleIndex = 1
        Me.gccFundCode.Width = 80
        '
        'gccFreezeDT
        '
        Me.gccFreezeDT.Caption = "Purchase Date"
        Me.gccFreezeDT.FieldName = "PurchaseDate"
        Me.gccFreezeDT.Name = "gccFreezeDT"
        Me.gccFreezeDT.OptionsColumn.AllowEdit = False
        Me.gccFreezeDT.Visible = True
        Me.gccFreezeDT.VisibleIndex = 3
        '
        'GvColMaturityDate
        '
        Me.GvColMaturityDate.Caption = "GvColMaturityDate"
        Me.GvColMaturityDate.FieldName = "MaturityDate"
        Me.GvColMaturityDate.Name = "GvColMaturityDate"
        Me.GvColMaturityDate.OptionsColumn.AllowEdit = False
        Me.GvColMaturityDate.Visible = True
        Me.GvColMaturityDate.VisibleIndex = 4
        '
        'gccHolding
        '
        Me.gccHolding.Caption = "Unit"
        Me.gccHolding.DisplayFormat.FormatString = "{0:n}"
        Me.gccHolding.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccHolding.FieldName = "UnitFaceValue"
        Me.gccHolding.Name = "gccHolding"
        Me.gccHolding.OptionsColumn.AllowEdit = False
        Me.gccHolding.OptionsColumn.ReadOnly = True
        Me.gccHolding.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.gccHolding.Visible = True
        Me.gccHolding.VisibleIndex = 5
        Me.gccHolding.Width = 80
        '
        'gcFreeze
        '
        Me.gcFreeze.Caption = "Cost"
        Me.gcFreeze.DisplayFormat.FormatString = "{0:n}"
        Me.gcFreeze.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcFreeze.FieldName = "CostSC"
        Me.gcFreeze.Name = "gcFreeze"
        Me.gcFreeze.OptionsColumn.AllowEdit = False
        Me.gcFreeze.OptionsColumn.ReadOnly = True
        Me.gcFreeze.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.gcFreeze.Visible = True
        Me.gcFreeze.VisibleIndex = 6
        Me.gcFreeze.Width = 80
        '
        'gvColPrice
        '
        Me.gvColPrice.Caption = "gvColPrice"
        Me.gvColPrice.FieldName = "PriceCurr"
        Me.gvColPrice.Name = "gvColPrice"
        Me.gvColPrice.OptionsColumn.AllowEdit = False
        Me.gvColPrice.Visible = True
        Me.gvColPrice.VisibleIndex = 7
        '
        'gvColPurchaseYield
        '
        Me.gvColPurchaseYield.Caption = "gvColPurchaseYield"
        Me.gvColPurchaseYield.FieldName = "PurchaseYTM"
        Me.gvColPurchaseYield.Name = "gvColPurchaseYield"
        Me.gvColPurchaseYield.OptionsColumn.AllowEdit = False
        Me.gvColPurchaseYield.Visible = True
        Me.gvColPurchaseYield.VisibleIndex = 8
        '
        'gvColValueYield
        '
        Me.gvColValueYield.Caption = "gvColValueYield"
        Me.gvColValueYield.FieldName = "ValueYTM"
        Me.gvColValueYield.Name = "gvColValueYield"
        Me.gvColValueYield.OptionsColumn.AllowEdit = False
        Me.gvColValueYield.Visible = True
        Me.gvColValueYield.VisibleIndex = 9
        '
        'gvColAccruedInterest
        '
        Me.gvColAccruedInterest.Caption = "gvColAccruedInterest"
        Me.gvColAccruedInterest.DisplayFormat.FormatString = "{0:n}"
        Me.gvColAccruedInterest.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColAccruedInterest.FieldName = "AccruedInterest"
        Me.gvColAccruedInterest.Name = "gvColAccruedInterest"
        Me.gvColAccruedInterest.OptionsColumn.AllowEdit = False
        Me.gvColAccruedInterest.Visible = True
        Me.gvColAccruedInterest.VisibleIndex = 10
        '
        'RepositoryItemButtonEdit1
        '
        Me.RepositoryItemButtonEdit1.AutoHeight = False
        Me.RepositoryItemButtonEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Freeze", 50, True, True, True, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "Freeze Unit", Nothing, Nothing, False), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Unfreeze", 50, True, True, True, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject2, "Unfreeze unit", Nothing, Nothing, False)})
        Me.RepositoryItemButtonEdit1.Name = "RepositoryItemButtonEdit1"
        '
        'UCRBBondImpairment
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.gcBndImpairment)
        Me.Controls.Add(Me.GcBondImpairment)
        Me.Name = "UCRBBondImpairment"
        Me.Size = New System.Drawing.Size(850, 494)
        CType(Me.GcBondImpairment, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GcBondImpairment.ResumeLayout(False)
        Me.GcBondImpairment.PerformLayout()
        CType(Me.dtpImpairDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpImpairDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcBndImpairment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvBndImpairment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GcBondImpairment As DevExpress.XtraEditors.GroupControl
    Friend WithEvents cmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents cmbStockCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblFundCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblStockCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gcBndImpairment As DevExpress.XtraGrid.GridControl
    Friend WithEvents RepositoryItemButtonEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents gvBndImpairment As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gccMasterID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccFreezeDT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColMaturityDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccHolding As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcFreeze As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColPurchaseYield As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents dtpImpairDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LblImpairtmentDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnEnquiry As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gvColValueYield As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColAccruedInterest As DevExpress.XtraGrid.Columns.GridColumn
End Class
