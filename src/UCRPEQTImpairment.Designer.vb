<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCRPEQTImpairment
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
        Me.grpFilterCriteria = New DevExpress.XtraEditors.GroupControl()
        Me.btnClear = New DevExpress.XtraEditors.SimpleButton()
        Me.btnEnquiry = New DevExpress.XtraEditors.SimpleButton()
        Me.dtpImpairDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblImpairtmentDate = New DevExpress.XtraEditors.LabelControl()
        Me.cmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.cmbStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.LblFundCode = New DevExpress.XtraEditors.LabelControl()
        Me.LblStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.gcEqtImpairment = New DevExpress.XtraGrid.GridControl()
        Me.gvEqtImpairment = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccStockName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccStockCurrency = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccMasterID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccUnitFaceValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCostSC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccMVSC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccExchgRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCostFC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccMVFC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.grpEqtHoldingList = New DevExpress.XtraEditors.GroupControl()
        CType(Me.grpFilterCriteria, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpFilterCriteria.SuspendLayout()
        CType(Me.dtpImpairDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpImpairDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcEqtImpairment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvEqtImpairment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpEqtHoldingList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpEqtHoldingList.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpFilterCriteria
        '
        Me.grpFilterCriteria.Controls.Add(Me.btnClear)
        Me.grpFilterCriteria.Controls.Add(Me.btnEnquiry)
        Me.grpFilterCriteria.Controls.Add(Me.dtpImpairDate)
        Me.grpFilterCriteria.Controls.Add(Me.LblImpairtmentDate)
        Me.grpFilterCriteria.Controls.Add(Me.cmbFundCode)
        Me.grpFilterCriteria.Controls.Add(Me.cmbStockCode)
        Me.grpFilterCriteria.Controls.Add(Me.LblFundCode)
        Me.grpFilterCriteria.Controls.Add(Me.LblStockCode)
        Me.grpFilterCriteria.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpFilterCriteria.Location = New System.Drawing.Point(0, 0)
        Me.grpFilterCriteria.Name = "grpFilterCriteria"
        Me.grpFilterCriteria.Size = New System.Drawing.Size(1000, 123)
        Me.grpFilterCriteria.TabIndex = 0
        Me.grpFilterCriteria.Text = "grpFilterCriteria"
        '
        'btnClear
        '
        Me.btnClear.Image = My.Resources.Resources.Fendaren_Clear
        Me.btnClear.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnClear.Location = New System.Drawing.Point(414, 48)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(89, 56)
        Me.btnClear.TabIndex = 8
        Me.btnClear.TabStop = False
        Me.btnClear.Text = "btnClear"
        '
        'btnEnquiry
        '
        Me.btnEnquiry.Image = My.Resources.Resources.Fendaren_Search
        Me.btnEnquiry.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnEnquiry.Location = New System.Drawing.Point(319, 48)
        Me.btnEnquiry.Name = "btnEnquiry"
        Me.btnEnquiry.Size = New System.Drawing.Size(89, 56)
        Me.btnEnquiry.TabIndex = 7
        Me.btnEnquiry.TabStop = False
        Me.btnEnquiry.Text = "btnEnquiry"
        '
        'dtpImpairDate
        '
        Me.dtpImpairDate.EditValue = Nothing
        Me.dtpImpairDate.Location = New System.Drawing.Point(129, 32)
        Me.dtpImpairDate.Name = "dtpImpairDate"
        Me.dtpImpairDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpImpairDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpImpairDate.Size = New System.Drawing.Size(150, 20)
        Me.dtpImpairDate.TabIndex = 2
        '
        'LblImpairtmentDate
        '
        Me.LblImpairtmentDate.Location = New System.Drawing.Point(21, 35)
        Me.LblImpairtmentDate.Name = "LblImpairtmentDate"
        Me.LblImpairtmentDate.Size = New System.Drawing.Size(94, 13)
        Me.LblImpairtmentDate.TabIndex = 1
        Me.LblImpairtmentDate.Text = "LblImpairtmentDate"
        '
        'cmbFundCode
        '
        Me.cmbFundCode.Location = New System.Drawing.Point(129, 58)
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.cmbFundCode.Properties.DropDownRows = 8
        Me.cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFundCode.Properties.HotTrackItems = False
        Me.cmbFundCode.Properties.NullText = ""
        Me.cmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.Size = New System.Drawing.Size(175, 20)
        Me.cmbFundCode.TabIndex = 4
        '
        'cmbStockCode
        '
        Me.cmbStockCode.Location = New System.Drawing.Point(129, 84)
        Me.cmbStockCode.Name = "cmbStockCode"
        Me.cmbStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.cmbStockCode.Properties.DropDownRows = 8
        Me.cmbStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbStockCode.Properties.HotTrackItems = False
        Me.cmbStockCode.Properties.NullText = ""
        Me.cmbStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbStockCode.Size = New System.Drawing.Size(175, 20)
        Me.cmbStockCode.TabIndex = 6
        '
        'LblFundCode
        '
        Me.LblFundCode.Location = New System.Drawing.Point(21, 61)
        Me.LblFundCode.Name = "LblFundCode"
        Me.LblFundCode.Size = New System.Drawing.Size(62, 13)
        Me.LblFundCode.TabIndex = 3
        Me.LblFundCode.Text = "LblFundCode"
        '
        'LblStockCode
        '
        Me.LblStockCode.Location = New System.Drawing.Point(21, 87)
        Me.LblStockCode.Name = "LblStockCode"
        Me.LblStockCode.Size = New System.Drawing.Size(64, 13)
        Me.LblStockCode.TabIndex = 5
        Me.LblStockCode.Text = "LblStockCode"
        '
        'gcEqtImpairment
        '
        Me.gcEqtImpairment.Cursor = System.Windows.Forms.Cursors.Default
        Me.gcEqtImpairment.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcEqtImpairment.Location = New System.Drawing.Point(2, 21)
        Me.gcEqtImpairment.MainView = Me.gvEqtImpairment
        Me.gcEqtImpairment.Name = "gcEqtImpairment"
        Me.gcEqtImpairment.Size = New System.Drawing.Size(996, 452)
        Me.gcEqtImpairment.TabIndex = 1
        Me.gcEqtImpairment.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvEqtImpairment})
        '
        'gvEqtImpairment
        '
        Me.gvEqtImpairment.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccFundCode, Me.gccStockCode, Me.gccStockName, Me.gccStockCurrency, Me.gccMasterID, Me.gccUnitFaceValue, Me.gccPrice, Me.gccCostSC, Me.gccMVSC, Me.gccExchgRate, Me.gccCostFC, Me.gccMVFC})
        Me.gvEqtImpairment.GridControl = Me.gcEqtImpairment
        Me.gvEqtImpairment.Name = "gvEqtImpairment"
        Me.gvEqtImpairment.OptionsBehavior.Editable = False
        Me.gvEqtImpairment.OptionsBehavior.ReadOnly = True
        Me.gvEqtImpairment.OptionsView.ShowGroupPanel = False
        '
        'gccFundCode
        '
        Me.gccFundCode.Caption = "gccFundCode"
        Me.gccFundCode.FieldName = "qFundCode"
        Me.gccFundCode.Name = "gccFundCode"
        Me.gccFundCode.Visible = True
        Me.gccFundCode.VisibleIndex = 0
        '
        'gccStockCode
        '
        Me.gccStockCode.Caption = "gccStockCode"
        Me.gccStockCode.FieldName = "qStockCode"
        Me.gccStockCode.Name = "gccStockCode"
        Me.gccStockCode.Visible = True
        Me.gccStockCode.VisibleIndex = 1
        '
        'gccStockName
        '
        Me.gccStockName.Caption = "gccStockName"
        Me.gccStockName.FieldName = "StockName"
        Me.gccStockName.Name = "gccStockName"
        Me.gccStockName.Visible = True
        Me.gccStockName.VisibleIndex = 2
        '
        'gccStockCurrency
        '
        Me.gccStockCurrency.Caption = "gccStockCurrency"
        Me.gccStockCurrency.FieldName = "StockCurrency"
        Me.gccStockCurrency.Name = "gccStockCurrency"
        Me.gccStockCurrency.Visible = True
        Me.gccStockCurrency.VisibleIndex = 3
        '
        'gccMasterID
        '
        Me.gccMasterID.Caption = "gccMasterID"
        Me.gccMasterID.FieldName = "qMasterID"
        Me.gccMasterID.Name = "gccMasterID"
        Me.gccMasterID.Visible = True
        Me.gccMasterID.VisibleIndex = 4
        '
        'gccUnitFaceValue
        '
        Me.gccUnitFaceValue.Caption = "gccUnitFaceValue"
        Me.gccUnitFaceValue.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccUnitFaceValue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccUnitFaceValue.FieldName = "UnitFaceValue"
        Me.gccUnitFaceValue.Name = "gccUnitFaceValue"
        Me.gccUnitFaceValue.Visible = True
        Me.gccUnitFaceValue.VisibleIndex = 5
        '
        'gccPrice
        '
        Me.gccPrice.Caption = "gccPrice"
        Me.gccPrice.FieldName = "PriceCurr"
        Me.gccPrice.Name = "gccPrice"
        Me.gccPrice.Visible = True
        Me.gccPrice.VisibleIndex = 6
        '
        'gccCostSC
        '
        Me.gccCostSC.Caption = "gccCostSC"
        Me.gccCostSC.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccCostSC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccCostSC.FieldName = "CostSC"
        Me.gccCostSC.Name = "gccCostSC"
        Me.gccCostSC.Visible = True
        Me.gccCostSC.VisibleIndex = 7
        '
        'gccMVSC
        '
        Me.gccMVSC.Caption = "gccMVSC"
        Me.gccMVSC.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccMVSC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccMVSC.FieldName = "MarketValueSC"
        Me.gccMVSC.Name = "gccMVSC"
        Me.gccMVSC.Visible = True
        Me.gccMVSC.VisibleIndex = 8
        '
        'gccExchgRate
        '
        Me.gccExchgRate.Caption = "gccExchgRate"
        Me.gccExchgRate.FieldName = "ExchgRate"
        Me.gccExchgRate.Name = "gccExchgRate"
        Me.gccExchgRate.Visible = True
        Me.gccExchgRate.VisibleIndex = 9
        '
        'gccCostFC
        '
        Me.gccCostFC.Caption = "gccCostFC"
        Me.gccCostFC.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccCostFC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccCostFC.FieldName = "CostFC"
        Me.gccCostFC.Name = "gccCostFC"
        Me.gccCostFC.Visible = True
        Me.gccCostFC.VisibleIndex = 10
        '
        'gccMVFC
        '
        Me.gccMVFC.Caption = "gccMVFC"
        Me.gccMVFC.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccMVFC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccMVFC.FieldName = "MarketValueFC"
        Me.gccMVFC.Name = "gccMVFC"
        Me.gccMVFC.Visible = True
        Me.gccMVFC.VisibleIndex = 11
        '
        'grpEqtHoldingList
        '
        Me.grpEqtHoldingList.Controls.Add(Me.gcEqtImpairment)
        Me.grpEqtHoldingList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpEqtHoldingList.Location = New System.Drawing.Point(0, 123)
        Me.grpEqtHoldingList.Name = "grpEqtHoldingList"
        Me.grpEqtHoldingList.Size = New System.Drawing.Size(1000, 475)
        Me.grpEqtHoldingList.TabIndex = 8
        Me.grpEqtHoldingList.Text = "grpEqtHoldingList"
        '
        'UCRPEQTImpairment
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.grpEqtHoldingList)
        Me.Controls.Add(Me.grpFilterCriteria)
        Me.Name = "UCRPEQTImpairment"
        Me.Size = New System.Drawing.Size(1000, 598)
        CType(Me.grpFilterCriteria, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpFilterCriteria.ResumeLayout(False)
        Me.grpFilterCriteria.PerformLayout()
        CType(Me.dtpImpairDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpImpairDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcEqtImpairment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvEqtImpairment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpEqtHoldingList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpEqtHoldingList.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpFilterCriteria As DevExpress.XtraEditors.GroupControl
    Friend WithEvents gcEqtImpairment As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvEqtImpairment As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btnEnquiry As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dtpImpairDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LblImpairtmentDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents cmbStockCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblFundCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblStockCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grpEqtHoldingList As DevExpress.XtraEditors.GroupControl
    Friend WithEvents gccFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccMasterID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccUnitFaceValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCostSC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccMVSC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccExchgRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccStockName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccStockCurrency As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCostFC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccMVFC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnClear As DevExpress.XtraEditors.SimpleButton

End Class
