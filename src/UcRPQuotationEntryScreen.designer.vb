<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class UcRPQuotationEntryScreen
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRPQuotationEntryScreen))
        Me.GridQuotation = New DevExpress.XtraGrid.GridControl()
        Me.GridViewData = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Col_qQuotationID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepoBtnDelete = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.Col_qStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col_qCPCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col_Price = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col_KeyInBy = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col_Delete = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PnTop = New DevExpress.XtraEditors.PanelControl()
        Me.PnButton = New DevExpress.XtraEditors.PanelControl()
        Me.BtnNew = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnPrintToExcel = New DevExpress.XtraEditors.SimpleButton()
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.CmbProductType = New FendarenControls.FendarenLookUpEdit()
        Me.CmbCPCode = New FendarenControls.FendarenLookUpEdit()
        Me.CmbStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.LblProductType = New DevExpress.XtraEditors.LabelControl()
        Me.LblStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.LblCPCode = New DevExpress.XtraEditors.LabelControl()
        CType(Me.GridQuotation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepoBtnDelete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnTop.SuspendLayout()
        CType(Me.PnButton, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnButton.SuspendLayout()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbProductType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbCPCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridQuotation
        '
        Me.GridQuotation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridQuotation.Location = New System.Drawing.Point(0, 161)
        Me.GridQuotation.MainView = Me.GridViewData
        Me.GridQuotation.Name = "GridQuotation"
        Me.GridQuotation.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepoBtnDelete})
        Me.GridQuotation.Size = New System.Drawing.Size(1006, 419)
        Me.GridQuotation.TabIndex = 3
        Me.GridQuotation.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewData})
        '
        'GridViewData
        '
        Me.GridViewData.Appearance.FocusedRow.BackColor = System.Drawing.Color.Transparent
        Me.GridViewData.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridViewData.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.Col_qQuotationID, Me.Col_qStockCode, Me.Col_qCPCode, Me.Col_Price, Me.Col_KeyInBy, Me.Col_Delete})
        Me.GridViewData.GridControl = Me.GridQuotation
        Me.GridViewData.GroupCount = 1
        Me.GridViewData.Name = "GridViewData"
        Me.GridViewData.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridViewData.OptionsFilter.AllowFilterEditor = False
        Me.GridViewData.OptionsLayout.StoreAppearance = True
        Me.GridViewData.OptionsView.ShowGroupedColumns = True
        Me.GridViewData.OptionsView.ShowGroupPanel = False
        Me.GridViewData.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.Col_qStockCode, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'Col_qQuotationID
        '
        Me.Col_qQuotationID.Caption = "Quotation ID"
        Me.Col_qQuotationID.FieldName = "qQuotationID"
        Me.Col_qQuotationID.Name = "Col_qQuotationID"
        Me.Col_qQuotationID.OptionsColumn.AllowEdit = False
        Me.Col_qQuotationID.Visible = True
        Me.Col_qQuotationID.VisibleIndex = 0
        '
        'RepoBtnDelete
        '
        Me.RepoBtnDelete.AutoHeight = False
        EditorButtonImageOptions2.EnableTransparency = False
        EditorButtonImageOptions2.Image = CType(resources.GetObject("EditorButtonImageOptions2.Image"), System.Drawing.Image)
        EditorButtonImageOptions2.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.RepoBtnDelete.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Delete", 100, True, True, True, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), "Delete")})
        Me.RepoBtnDelete.Name = "RepoBtnDelete"
        '
        'Col_qStockCode
        '
        Me.Col_qStockCode.AppearanceCell.BackColor = System.Drawing.Color.White
        Me.Col_qStockCode.AppearanceCell.Options.UseBackColor = True
        Me.Col_qStockCode.AppearanceCell.Options.UseTextOptions = True
        Me.Col_qStockCode.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col_qStockCode.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_qStockCode.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col_qStockCode.Caption = "Stock Code"
        Me.Col_qStockCode.FieldName = "qStockCode"
        Me.Col_qStockCode.Name = "Col_qStockCode"
        Me.Col_qStockCode.OptionsColumn.AllowEdit = False
        Me.Col_qStockCode.Visible = True
        Me.Col_qStockCode.VisibleIndex = 1
        '
        'Col_qCPCode
        '
        Me.Col_qCPCode.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Col_qCPCode.AppearanceCell.Options.UseBackColor = True
        Me.Col_qCPCode.AppearanceCell.Options.UseTextOptions = True
        Me.Col_qCPCode.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col_qCPCode.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_qCPCode.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col_qCPCode.Caption = "CP Code"
        Me.Col_qCPCode.FieldName = "qCPCode"
        Me.Col_qCPCode.Name = "Col_qCPCode"
        Me.Col_qCPCode.Visible = True
        Me.Col_qCPCode.VisibleIndex = 2
        '
        'Col_Price
        '
        Me.Col_Price.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Col_Price.AppearanceCell.Options.UseBackColor = True
        Me.Col_Price.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_Price.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col_Price.Caption = "Price"
        Me.Col_Price.DisplayFormat.FormatString = "N12"
        Me.Col_Price.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Col_Price.FieldName = "Price"
        Me.Col_Price.Name = "Col_Price"
        Me.Col_Price.Visible = True
        Me.Col_Price.VisibleIndex = 3
        '
        'Col_KeyInBy
        '
        Me.Col_KeyInBy.AppearanceCell.Options.UseTextOptions = True
        Me.Col_KeyInBy.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col_KeyInBy.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_KeyInBy.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col_KeyInBy.Caption = "Key In By"
        Me.Col_KeyInBy.FieldName = "KeyInBy"
        Me.Col_KeyInBy.Name = "Col_KeyInBy"
        Me.Col_KeyInBy.OptionsColumn.AllowEdit = False
        Me.Col_KeyInBy.Visible = True
        Me.Col_KeyInBy.VisibleIndex = 4
        '
        'Col_Delete
        '
        Me.Col_Delete.Caption = "Delete"
        Me.Col_Delete.ColumnEdit = Me.RepoBtnDelete
        Me.Col_Delete.FieldName = "gcDelete"
        Me.Col_Delete.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.Col_Delete.Name = "Col_Delete"
        Me.Col_Delete.OptionsColumn.ReadOnly = True
        Me.Col_Delete.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways
        Me.Col_Delete.Visible = True
        Me.Col_Delete.VisibleIndex = 5
        '
        'PnTop
        '
        Me.PnTop.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PnTop.Controls.Add(Me.PnButton)
        Me.PnTop.Controls.Add(Me.PnHeader)
        Me.PnTop.Controls.Add(Me.CmbProductType)
        Me.PnTop.Controls.Add(Me.CmbCPCode)
        Me.PnTop.Controls.Add(Me.CmbStockCode)
        Me.PnTop.Controls.Add(Me.LblProductType)
        Me.PnTop.Controls.Add(Me.LblStockCode)
        Me.PnTop.Controls.Add(Me.LblCPCode)
        Me.PnTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnTop.Location = New System.Drawing.Point(0, 0)
        Me.PnTop.Name = "PnTop"
        Me.PnTop.Size = New System.Drawing.Size(1006, 161)
        Me.PnTop.TabIndex = 66
        '
        'PnButton
        '
        Me.PnButton.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PnButton.Controls.Add(Me.BtnNew)
        Me.PnButton.Controls.Add(Me.BtnPrintToExcel)
        Me.PnButton.Dock = System.Windows.Forms.DockStyle.Right
        Me.PnButton.Location = New System.Drawing.Point(750, 50)
        Me.PnButton.Name = "PnButton"
        Me.PnButton.Size = New System.Drawing.Size(256, 111)
        Me.PnButton.TabIndex = 73
        '
        'BtnNew
        '
        Me.BtnNew.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnNew.ImageOptions.Image = CType(resources.GetObject("BtnNew.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnNew.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnNew.Location = New System.Drawing.Point(37, 36)
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.Size = New System.Drawing.Size(100, 60)
        Me.BtnNew.TabIndex = 3
        Me.BtnNew.Text = "BtnNew"
        '
        'BtnPrintToExcel
        '
        Me.BtnPrintToExcel.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnPrintToExcel.ImageOptions.Image = CType(resources.GetObject("BtnPrintToExcel.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnPrintToExcel.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnPrintToExcel.Location = New System.Drawing.Point(143, 36)
        Me.BtnPrintToExcel.Name = "BtnPrintToExcel"
        Me.BtnPrintToExcel.Size = New System.Drawing.Size(100, 60)
        Me.BtnPrintToExcel.TabIndex = 4
        Me.BtnPrintToExcel.Text = "BtnPrintToExcel"
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(1006, 50)
        Me.PnHeader.TabIndex = 74
        '
        'LblTitle
        '
        Me.LblTitle.Location = New System.Drawing.Point(75, 15)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(33, 13)
        Me.LblTitle.TabIndex = 3
        Me.LblTitle.Text = "LblTitle"
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = My.Resources.Resources.PropertyList
        Me.PicHeader.Location = New System.Drawing.Point(25, 5)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Size = New System.Drawing.Size(40, 40)
        Me.PicHeader.TabIndex = 0
        '
        'CmbProductType
        '
        Me.CmbProductType.Location = New System.Drawing.Point(149, 72)
        Me.CmbProductType.Name = "CmbProductType"
        Me.CmbProductType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbProductType.Properties.Appearance.Options.UseBackColor = True
        Me.CmbProductType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Close)})
        Me.CmbProductType.Properties.DropDownRows = 8
        Me.CmbProductType.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbProductType.Properties.HotTrackItems = False
        Me.CmbProductType.Properties.NullText = ""
        Me.CmbProductType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbProductType.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbProductType.Size = New System.Drawing.Size(150, 20)
        Me.CmbProductType.TabIndex = 0
        '
        'CmbCPCode
        '
        Me.CmbCPCode.Location = New System.Drawing.Point(149, 124)
        Me.CmbCPCode.Name = "CmbCPCode"
        Me.CmbCPCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbCPCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCPCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Close)})
        Me.CmbCPCode.Properties.DropDownRows = 8
        Me.CmbCPCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbCPCode.Properties.HotTrackItems = False
        Me.CmbCPCode.Properties.NullText = ""
        Me.CmbCPCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbCPCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbCPCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbCPCode.Size = New System.Drawing.Size(150, 20)
        Me.CmbCPCode.TabIndex = 2
        '
        'CmbStockCode
        '
        Me.CmbStockCode.Location = New System.Drawing.Point(149, 98)
        Me.CmbStockCode.Name = "CmbStockCode"
        Me.CmbStockCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbStockCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Close)})
        Me.CmbStockCode.Properties.DropDownRows = 8
        Me.CmbStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbStockCode.Properties.HotTrackItems = False
        Me.CmbStockCode.Properties.NullText = ""
        Me.CmbStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbStockCode.Size = New System.Drawing.Size(150, 20)
        Me.CmbStockCode.TabIndex = 1
        '
        'LblProductType
        '
        Me.LblProductType.Location = New System.Drawing.Point(34, 75)
        Me.LblProductType.Name = "LblProductType"
        Me.LblProductType.Size = New System.Drawing.Size(74, 13)
        Me.LblProductType.TabIndex = 1
        Me.LblProductType.Text = "LblProductType"
        '
        'LblStockCode
        '
        Me.LblStockCode.Location = New System.Drawing.Point(34, 101)
        Me.LblStockCode.Name = "LblStockCode"
        Me.LblStockCode.Size = New System.Drawing.Size(64, 13)
        Me.LblStockCode.TabIndex = 67
        Me.LblStockCode.Text = "LblStockCode"
        '
        'LblCPCode
        '
        Me.LblCPCode.Location = New System.Drawing.Point(34, 127)
        Me.LblCPCode.Name = "LblCPCode"
        Me.LblCPCode.Size = New System.Drawing.Size(51, 13)
        Me.LblCPCode.TabIndex = 4
        Me.LblCPCode.Text = "LblCPCode"
        '
        'UcRPQuotationEntryScreen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GridQuotation)
        Me.Controls.Add(Me.PnTop)
        Me.Name = "UcRPQuotationEntryScreen"
        Me.Size = New System.Drawing.Size(1006, 580)
        CType(Me.GridQuotation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepoBtnDelete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnTop.ResumeLayout(False)
        Me.PnTop.PerformLayout()
        CType(Me.PnButton, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnButton.ResumeLayout(False)
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbProductType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbCPCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GridQuotation As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewData As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LblProductType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblCPCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PnTop As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnNew As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnPrintToExcel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Col_qQuotationID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_qStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_qCPCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_Price As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_KeyInBy As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LblStockCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbCPCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents CmbStockCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents CmbProductType As FendarenControls.FendarenLookUpEdit
    Friend WithEvents PnButton As DevExpress.XtraEditors.PanelControl
    Friend WithEvents RepoBtnDelete As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents Col_Delete As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit

End Class
