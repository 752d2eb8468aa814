<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcRProParcelSDF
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
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRProParcelSDF))
        Me.GrpProperty = New DevExpress.XtraEditors.GroupControl()
        Me.lblPropertyCode = New DevExpress.XtraEditors.LabelControl()
        Me.CmbStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.BtnNew = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnRefresh = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnEdit = New System.Windows.Forms.ToolStripButton()
        Me.BtnDelete = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnExportToExcel = New System.Windows.Forms.ToolStripButton()
        Me.GridParcel = New DevExpress.XtraGrid.GridControl()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColParcelCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColParcelType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColGrossRent = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColRentedFlag = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColTenant = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColLastPaymentDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColOutstanding = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.dvpPropertyCode = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.GrpProperty, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpProperty.SuspendLayout()
        CType(Me.CmbStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.GridParcel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpPropertyCode, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GrpProperty
        '
        Me.GrpProperty.Controls.Add(Me.lblPropertyCode)
        Me.GrpProperty.Controls.Add(Me.CmbStockCode)
        Me.GrpProperty.Dock = System.Windows.Forms.DockStyle.Top
        Me.GrpProperty.Location = New System.Drawing.Point(0, 0)
        Me.GrpProperty.Name = "GrpProperty"
        Me.GrpProperty.Size = New System.Drawing.Size(1024, 85)
        Me.GrpProperty.TabIndex = 1
        Me.GrpProperty.Text = "GrpProperty"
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
        ToolTipTitleItem5.Text = "List All"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Click To Retrive Full List Of Stock"
        SuperToolTip1.Items.Add(ToolTipTitleItem5)
        SuperToolTip1.Items.Add(ToolTipItem5)
        Me.CmbStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Down), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, SuperToolTip1, True)})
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
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BtnNew, Me.ToolStripSeparator4, Me.BtnRefresh, Me.ToolStripSeparator5, Me.BtnEdit, Me.BtnDelete, Me.ToolStripSeparator6, Me.BtnExportToExcel})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 85)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip1.Size = New System.Drawing.Size(1024, 25)
        Me.ToolStrip1.TabIndex = 2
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
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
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
        'GridParcel
        '
        Me.GridParcel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridParcel.Location = New System.Drawing.Point(0, 110)
        Me.GridParcel.MainView = Me.GridView
        Me.GridParcel.Name = "GridParcel"
        Me.GridParcel.Size = New System.Drawing.Size(1024, 490)
        Me.GridParcel.TabIndex = 3
        Me.GridParcel.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridView
        '
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColParcelCode, Me.gvColParcelType, Me.gvColGrossRent, Me.gvColRentedFlag, Me.gvColTenant, Me.gvColLastPaymentDate, Me.gvColOutstanding})
        Me.GridView.GridControl = Me.GridParcel
        Me.GridView.Name = "GridView"
        Me.GridView.OptionsBehavior.Editable = False
        Me.GridView.OptionsView.ShowGroupPanel = False
        '
        'gvColParcelCode
        '
        Me.gvColParcelCode.Caption = "gvColParcelCode"
        Me.gvColParcelCode.FieldName = "qParcelCode"
        Me.gvColParcelCode.Name = "gvColParcelCode"
        Me.gvColParcelCode.Visible = True
        Me.gvColParcelCode.VisibleIndex = 0
        '
        'gvColParcelType
        '
        Me.gvColParcelType.Caption = "gvColParcelType"
        Me.gvColParcelType.FieldName = "qParcelType"
        Me.gvColParcelType.Name = "gvColParcelType"
        Me.gvColParcelType.Visible = True
        Me.gvColParcelType.VisibleIndex = 1
        '
        'gvColGrossRent
        '
        Me.gvColGrossRent.Caption = "gvColGrossRent"
        Me.gvColGrossRent.DisplayFormat.FormatString = "{0:n}"
        Me.gvColGrossRent.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColGrossRent.FieldName = "GrossRent"
        Me.gvColGrossRent.Name = "gvColGrossRent"
        Me.gvColGrossRent.Visible = True
        Me.gvColGrossRent.VisibleIndex = 2
        '
        'gvColRentedFlag
        '
        Me.gvColRentedFlag.Caption = "gvColRentedFlag"
        Me.gvColRentedFlag.FieldName = "RentedFlag"
        Me.gvColRentedFlag.Name = "gvColRentedFlag"
        Me.gvColRentedFlag.Visible = True
        Me.gvColRentedFlag.VisibleIndex = 3
        '
        'gvColTenant
        '
        Me.gvColTenant.Caption = "gvColTenant"
        Me.gvColTenant.FieldName = "qCPCode"
        Me.gvColTenant.Name = "gvColTenant"
        Me.gvColTenant.Visible = True
        Me.gvColTenant.VisibleIndex = 4
        '
        'gvColLastPaymentDate
        '
        Me.gvColLastPaymentDate.Caption = "gvColLastPaymentDate"
        Me.gvColLastPaymentDate.FieldName = "LastPaymentDate"
        Me.gvColLastPaymentDate.Name = "gvColLastPaymentDate"
        Me.gvColLastPaymentDate.Visible = True
        Me.gvColLastPaymentDate.VisibleIndex = 5
        '
        'gvColOutstanding
        '
        Me.gvColOutstanding.Caption = "gvColOutstanding"
        Me.gvColOutstanding.FieldName = "NumberOfMonthOutstanding"
        Me.gvColOutstanding.Name = "gvColOutstanding"
        Me.gvColOutstanding.Visible = True
        Me.gvColOutstanding.VisibleIndex = 6
        '
        'dvpPropertyCode
        '
        Me.dvpPropertyCode.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'UcRProParcelSDF
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GridParcel)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.GrpProperty)
        Me.Name = "UcRProParcelSDF"
        Me.Size = New System.Drawing.Size(1024, 600)
        CType(Me.GrpProperty, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpProperty.ResumeLayout(False)
        Me.GrpProperty.PerformLayout()
        CType(Me.CmbStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.GridParcel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpPropertyCode, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents GrpProperty As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblPropertyCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbStockCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents BtnNew As ToolStripButton
    Friend WithEvents ToolStripSeparator4 As ToolStripSeparator
    Friend WithEvents BtnRefresh As ToolStripButton
    Friend WithEvents ToolStripSeparator5 As ToolStripSeparator
    Friend WithEvents BtnEdit As ToolStripButton
    Friend WithEvents BtnDelete As ToolStripButton
    Friend WithEvents ToolStripSeparator6 As ToolStripSeparator
    Friend WithEvents BtnExportToExcel As ToolStripButton
    Friend WithEvents GridParcel As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gvColParcelCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColParcelType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColGrossRent As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColRentedFlag As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColTenant As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColLastPaymentDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColOutstanding As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents dvpPropertyCode As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
End Class
