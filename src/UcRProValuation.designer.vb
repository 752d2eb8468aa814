<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcRProValuation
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRProValuation))
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.GridValuation = New DevExpress.XtraGrid.GridControl()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColValueDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColValuer = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColAge = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColLandAreaSF = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColLandValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColPropValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.BtnNew = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnRefresh = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnEdit = New System.Windows.Forms.ToolStripButton()
        Me.BtnDelete = New System.Windows.Forms.ToolStripButton()
        Me.BtnExportToExcel = New System.Windows.Forms.ToolStripButton()
        Me.GrpValuation = New DevExpress.XtraEditors.GroupControl()
        Me.lblPropertyCode = New DevExpress.XtraEditors.LabelControl()
        Me.CmbStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.dvpValuation = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.GridValuation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.GrpValuation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpValuation.SuspendLayout()
        CType(Me.CmbStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpValuation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridValuation
        '
        Me.GridValuation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridValuation.Location = New System.Drawing.Point(0, 110)
        Me.GridValuation.MainView = Me.GridView
        Me.GridValuation.Name = "GridValuation"
        Me.GridValuation.Size = New System.Drawing.Size(1024, 490)
        Me.GridValuation.TabIndex = 6
        Me.GridValuation.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridView
        '
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColValueDate, Me.gvColValuer, Me.gvColAge, Me.gvColLandAreaSF, Me.gvColLandValue, Me.gvColPropValue})
        Me.GridView.GridControl = Me.GridValuation
        Me.GridView.Name = "GridView"
        Me.GridView.OptionsBehavior.Editable = False
        Me.GridView.OptionsView.ShowGroupPanel = False
        '
        'gvColValueDate
        '
        Me.gvColValueDate.Caption = "gvColValueDate"
        Me.gvColValueDate.FieldName = "ValueDate"
        Me.gvColValueDate.Name = "gvColValueDate"
        Me.gvColValueDate.Visible = True
        Me.gvColValueDate.VisibleIndex = 0
        '
        'gvColValuer
        '
        Me.gvColValuer.Caption = "gvColValuer"
        Me.gvColValuer.DisplayFormat.FormatString = "{0:n}"
        Me.gvColValuer.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColValuer.FieldName = "Valuer"
        Me.gvColValuer.Name = "gvColValuer"
        Me.gvColValuer.Visible = True
        Me.gvColValuer.VisibleIndex = 1
        '
        'gvColAge
        '
        Me.gvColAge.Caption = "gvColAge"
        Me.gvColAge.FieldName = "AgeOfProperty"
        Me.gvColAge.Name = "gvColAge"
        Me.gvColAge.Visible = True
        Me.gvColAge.VisibleIndex = 2
        '
        'gvColLandAreaSF
        '
        Me.gvColLandAreaSF.Caption = "gvColLandAreaSF"
        Me.gvColLandAreaSF.FieldName = "LandAreaSF"
        Me.gvColLandAreaSF.Name = "gvColLandAreaSF"
        Me.gvColLandAreaSF.Visible = True
        Me.gvColLandAreaSF.VisibleIndex = 3
        '
        'gvColLandValue
        '
        Me.gvColLandValue.Caption = "gvColLandValue"
        Me.gvColLandValue.FieldName = "LandValue"
        Me.gvColLandValue.Name = "gvColLandValue"
        Me.gvColLandValue.Visible = True
        Me.gvColLandValue.VisibleIndex = 4
        '
        'gvColPropValue
        '
        Me.gvColPropValue.Caption = "gvColPropValue"
        Me.gvColPropValue.FieldName = "PropertyValue"
        Me.gvColPropValue.Name = "gvColPropValue"
        Me.gvColPropValue.Visible = True
        Me.gvColPropValue.VisibleIndex = 5
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BtnNew, Me.ToolStripSeparator4, Me.BtnRefresh, Me.ToolStripSeparator5, Me.BtnEdit, Me.BtnDelete, Me.BtnExportToExcel})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 85)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip1.Size = New System.Drawing.Size(1024, 25)
        Me.ToolStrip1.TabIndex = 5
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'BtnNew
        '
        Me.BtnNew.Image = CType(resources.GetObject("BtnNew.Image"), System.Drawing.Image)
        Me.BtnNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.Size = New System.Drawing.Size(51, 22)
        Me.BtnNew.Text = "New"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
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
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'BtnEdit
        '
        Me.BtnEdit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnEdit.Image = My.Resources.Resources.Fendaren_Edit_S
        Me.BtnEdit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnEdit.Name = "BtnEdit"
        Me.BtnEdit.Size = New System.Drawing.Size(23, 22)
        Me.BtnEdit.Text = "Edit"
        Me.BtnEdit.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        'BtnDelete
        '
        Me.BtnDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnDelete.Image = My.Resources.Resources.Fendaren_Delete_S
        Me.BtnDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnDelete.Name = "BtnDelete"
        Me.BtnDelete.Size = New System.Drawing.Size(23, 22)
        Me.BtnDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnDelete.ToolTipText = "Delete"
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
        'GrpValuation
        '
        Me.GrpValuation.Controls.Add(Me.lblPropertyCode)
        Me.GrpValuation.Controls.Add(Me.CmbStockCode)
        Me.GrpValuation.Dock = System.Windows.Forms.DockStyle.Top
        Me.GrpValuation.Location = New System.Drawing.Point(0, 0)
        Me.GrpValuation.Name = "GrpValuation"
        Me.GrpValuation.Size = New System.Drawing.Size(1024, 85)
        Me.GrpValuation.TabIndex = 4
        Me.GrpValuation.Text = "GrpValuation"
        '
        'lblPropertyCode
        '
        Me.lblPropertyCode.Location = New System.Drawing.Point(27, 38)
        Me.lblPropertyCode.Name = "lblPropertyCode"
        Me.lblPropertyCode.Size = New System.Drawing.Size(77, 13)
        Me.lblPropertyCode.TabIndex = 8
        Me.lblPropertyCode.Text = "lblPropertyCode"
        '
        'CmbStockCode
        '
        Me.CmbStockCode.Location = New System.Drawing.Point(128, 35)
        Me.CmbStockCode.Name = "CmbStockCode"
        Me.CmbStockCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbStockCode.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem1.Text = "List All"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Click To Retrive Full List Of Stock"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem2)
        Me.CmbStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, SuperToolTip1, True)})
        Me.CmbStockCode.Properties.DropDownRows = 8
        Me.CmbStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbStockCode.Properties.HotTrackItems = False
        Me.CmbStockCode.Properties.NullText = ""
        Me.CmbStockCode.Properties.PopupWidth = 350
        Me.CmbStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbStockCode.Size = New System.Drawing.Size(150, 20)
        Me.CmbStockCode.TabIndex = 0
        '
        'dvpValuation
        '
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpValuation.SetValidationRule(Me.CmbStockCode, ConditionValidationRule1)
        Me.dvpValuation.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'UcRProValuation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GridValuation)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.GrpValuation)
        Me.Name = "UcRProValuation"
        Me.Size = New System.Drawing.Size(1024, 600)
        CType(Me.GridValuation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.GrpValuation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpValuation.ResumeLayout(False)
        Me.GrpValuation.PerformLayout()
        CType(Me.CmbStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpValuation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents GridValuation As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gvColValueDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColValuer As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColAge As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColLandAreaSF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColPropValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents BtnNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BtnRefresh As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BtnEdit As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtnExportToExcel As System.Windows.Forms.ToolStripButton
    Friend WithEvents GrpValuation As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblPropertyCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbStockCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents gvColLandValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents dvpValuation As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents BtnDelete As System.Windows.Forms.ToolStripButton

End Class
