<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcRProExpPayment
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
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRProExpPayment))
        Me.dvpPropertyCode = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.CmbStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridExpPayment = New DevExpress.XtraGrid.GridControl()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.lblPropertyCode = New DevExpress.XtraEditors.LabelControl()
        Me.GrpExpPayment = New DevExpress.XtraEditors.GroupControl()
        Me.gvColPayDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColExpenseType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColAccDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColTrxID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BtnNew = New System.Windows.Forms.ToolStripButton()
        Me.BtnRefresh = New System.Windows.Forms.ToolStripButton()
        Me.BtnEdit = New System.Windows.Forms.ToolStripButton()
        Me.BtnDelete = New System.Windows.Forms.ToolStripButton()
        Me.BtnExportToExcel = New System.Windows.Forms.ToolStripButton()
        CType(Me.dvpPropertyCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridExpPayment, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.GrpExpPayment, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpExpPayment.SuspendLayout()
        Me.SuspendLayout()
        '
        'dvpPropertyCode
        '
        Me.dvpPropertyCode.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
        '
        'CmbStockCode
        '
        Me.CmbStockCode.Location = New System.Drawing.Point(128, 35)
        Me.CmbStockCode.Name = "CmbStockCode"
        Me.CmbStockCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbStockCode.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem1.Text = "List All"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Click To Retrive Full List Of Stock"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.CmbStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines)), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, SuperToolTip1, True)})
        Me.CmbStockCode.Properties.DropDownRows = 8
        Me.CmbStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbStockCode.Properties.HotTrackItems = False
        Me.CmbStockCode.Properties.NullText = ""
        Me.CmbStockCode.Properties.PopupWidth = 350
        Me.CmbStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbStockCode.Size = New System.Drawing.Size(150, 20)
        Me.CmbStockCode.TabIndex = 0
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpPropertyCode.SetValidationRule(Me.CmbStockCode, ConditionValidationRule1)
        '
        'GridView
        '
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColPayDate, Me.gvColExpenseType, Me.gvColAccDate, Me.gvColAmount, Me.gvColTrxID})
        Me.GridView.GridControl = Me.GridExpPayment
        Me.GridView.Name = "GridView"
        Me.GridView.OptionsBehavior.Editable = False
        Me.GridView.OptionsView.ShowGroupPanel = False
        '
        'GridExpPayment
        '
        Me.GridExpPayment.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridExpPayment.Location = New System.Drawing.Point(0, 110)
        Me.GridExpPayment.MainView = Me.GridView
        Me.GridExpPayment.Name = "GridExpPayment"
        Me.GridExpPayment.Size = New System.Drawing.Size(1024, 490)
        Me.GridExpPayment.TabIndex = 6
        Me.GridExpPayment.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BtnNew, Me.ToolStripSeparator4, Me.BtnRefresh, Me.ToolStripSeparator5, Me.BtnEdit, Me.BtnDelete, Me.ToolStripSeparator6, Me.BtnExportToExcel})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 85)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip1.Size = New System.Drawing.Size(1024, 25)
        Me.ToolStrip1.TabIndex = 5
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'lblPropertyCode
        '
        Me.lblPropertyCode.Location = New System.Drawing.Point(27, 38)
        Me.lblPropertyCode.Name = "lblPropertyCode"
        Me.lblPropertyCode.Size = New System.Drawing.Size(77, 13)
        Me.lblPropertyCode.TabIndex = 8
        Me.lblPropertyCode.Text = "lblPropertyCode"
        '
        'GrpExpPayment
        '
        Me.GrpExpPayment.Controls.Add(Me.lblPropertyCode)
        Me.GrpExpPayment.Controls.Add(Me.CmbStockCode)
        Me.GrpExpPayment.Dock = System.Windows.Forms.DockStyle.Top
        Me.GrpExpPayment.Location = New System.Drawing.Point(0, 0)
        Me.GrpExpPayment.Name = "GrpExpPayment"
        Me.GrpExpPayment.Size = New System.Drawing.Size(1024, 85)
        Me.GrpExpPayment.TabIndex = 4
        Me.GrpExpPayment.Text = "GrpExpPayment"
        '
        'gvColPayDate
        '
        Me.gvColPayDate.Caption = "gvColPayDate"
        Me.gvColPayDate.FieldName = "PayDate"
        Me.gvColPayDate.Name = "gvColPayDate"
        Me.gvColPayDate.Visible = True
        Me.gvColPayDate.VisibleIndex = 0
        '
        'gvColExpenseType
        '
        Me.gvColExpenseType.Caption = "gvColExpenseType"
        Me.gvColExpenseType.FieldName = "qProExpensesTypeCode"
        Me.gvColExpenseType.Name = "gvColExpenseType"
        Me.gvColExpenseType.Visible = True
        Me.gvColExpenseType.VisibleIndex = 1
        '
        'gvColAccDate
        '
        Me.gvColAccDate.Caption = "gvColAccDate"
        Me.gvColAccDate.FieldName = "AccDate"
        Me.gvColAccDate.Name = "gvColAccDate"
        Me.gvColAccDate.Visible = True
        Me.gvColAccDate.VisibleIndex = 2
        '
        'gvColAmount
        '
        Me.gvColAmount.Caption = "gvColAmount"
        Me.gvColAmount.DisplayFormat.FormatString = "{0:n}"
        Me.gvColAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColAmount.FieldName = "Amount"
        Me.gvColAmount.Name = "gvColAmount"
        Me.gvColAmount.Visible = True
        Me.gvColAmount.VisibleIndex = 3
        '
        'gvColTrxID
        '
        Me.gvColTrxID.Caption = "gvColTrxID"
        Me.gvColTrxID.FieldName = "qProPaymentTrxID"
        Me.gvColTrxID.Name = "gvColTrxID"
        Me.gvColTrxID.Visible = True
        Me.gvColTrxID.VisibleIndex = 4
        '
        'BtnNew
        '
        Me.BtnNew.Image = CType(resources.GetObject("BtnNew.Image"), System.Drawing.Image)
        Me.BtnNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.Size = New System.Drawing.Size(51, 22)
        Me.BtnNew.Text = "New"
        '
        'BtnRefresh
        '
        Me.BtnRefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnRefresh.Image = My.Resources.Resources.Fendaren_Refresh_S
        Me.BtnRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnRefresh.Name = "BtnRefresh"
        Me.BtnRefresh.Size = New System.Drawing.Size(23, 22)
        Me.BtnRefresh.Text = "Refresh"
        '
        'BtnEdit
        '
        Me.BtnEdit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnEdit.Image = My.Resources.Resources.Fendaren_Edit_S
        Me.BtnEdit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnEdit.Name = "BtnEdit"
        Me.BtnEdit.Size = New System.Drawing.Size(23, 22)
        Me.BtnEdit.Text = "Edit"
        '
        'BtnDelete
        '
        Me.BtnDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnDelete.Image = My.Resources.Resources.Fendaren_Delete_S
        Me.BtnDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnDelete.Name = "BtnDelete"
        Me.BtnDelete.Size = New System.Drawing.Size(23, 22)
        Me.BtnDelete.Text = "Delete"
        '
        'BtnExportToExcel
        '
        Me.BtnExportToExcel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnExportToExcel.Image = My.Resources.Resources.Fendaren_Excel_S
        Me.BtnExportToExcel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnExportToExcel.Name = "BtnExportToExcel"
        Me.BtnExportToExcel.Size = New System.Drawing.Size(23, 22)
        Me.BtnExportToExcel.Text = "Excel"
        Me.BtnExportToExcel.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnExportToExcel.ToolTipText = "Export To Excel"
        '
        'UcRProExpPayment
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GridExpPayment)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.GrpExpPayment)
        Me.Name = "UcRProExpPayment"
        Me.Size = New System.Drawing.Size(1024, 600)
        CType(Me.dvpPropertyCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridExpPayment, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.GrpExpPayment, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpExpPayment.ResumeLayout(False)
        Me.GrpExpPayment.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents dvpPropertyCode As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents CmbStockCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents gvColTrxID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColAccDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColExpenseType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColPayDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridExpPayment As DevExpress.XtraGrid.GridControl
    Friend WithEvents BtnExportToExcel As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BtnDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtnEdit As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BtnRefresh As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BtnNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents lblPropertyCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GrpExpPayment As DevExpress.XtraEditors.GroupControl

End Class
