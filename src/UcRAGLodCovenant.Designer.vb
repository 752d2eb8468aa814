<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcRAGLodCovenant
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRAGLodCovenant))
        Me.BtnDuplicate = New System.Windows.Forms.ToolStripButton()
        Me.LblHeader = New DevExpress.XtraEditors.LabelControl()
        Me.Grid_Data = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColCovenantCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColBusinessCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColContractId = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColSignedDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColEffectiveFrom = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColBranch = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColLastKeyInBy = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvLastKeyInDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.LblHeaderDesc = New DevExpress.XtraEditors.LabelControl()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.BtnNew = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnRefresh = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnEdit = New System.Windows.Forms.ToolStripButton()
        Me.BtnDelete = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnExcel = New System.Windows.Forms.ToolStripButton()
        Me.pHeader = New System.Windows.Forms.Panel()
        Me.gvDeleted = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.Grid_Data, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.pHeader.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnDuplicate
        '
        Me.BtnDuplicate.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnDuplicate.Image = My.Resources.Resources.Fendaren_Duplicate_S
        Me.BtnDuplicate.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnDuplicate.Name = "BtnDuplicate"
        Me.BtnDuplicate.Size = New System.Drawing.Size(29, 24)
        Me.BtnDuplicate.Text = "Duplicate"
        Me.BtnDuplicate.Visible = False
        '
        'LblHeader
        '
        Me.LblHeader.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblHeader.Appearance.ForeColor = System.Drawing.Color.White
        Me.LblHeader.Appearance.Options.UseFont = True
        Me.LblHeader.Appearance.Options.UseForeColor = True
        Me.LblHeader.Location = New System.Drawing.Point(125, 5)
        Me.LblHeader.Name = "LblHeader"
        Me.LblHeader.Size = New System.Drawing.Size(166, 28)
        Me.LblHeader.TabIndex = 0
        Me.LblHeader.Text = "Covenant Code SDF"
        '
        'Grid_Data
        '
        Me.Grid_Data.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid_Data.Location = New System.Drawing.Point(0, 117)
        Me.Grid_Data.MainView = Me.GridView1
        Me.Grid_Data.Name = "Grid_Data"
        Me.Grid_Data.Size = New System.Drawing.Size(968, 500)
        Me.Grid_Data.TabIndex = 43
        Me.Grid_Data.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColCovenantCode, Me.gvColBusinessCode, Me.gvColContractId, Me.gvColSignedDate, Me.gvColEffectiveFrom, Me.gvColBranch, Me.gvColLastKeyInBy, Me.gvLastKeyInDate, Me.gvDeleted})
        Me.GridView1.GridControl = Me.Grid_Data
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsFind.AlwaysVisible = True
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        '
        'gvColCovenantCode
        '
        Me.gvColCovenantCode.Caption = "Covenant Code"
        Me.gvColCovenantCode.FieldName = "CovenantCode"
        Me.gvColCovenantCode.Name = "gvColCovenantCode"
        Me.gvColCovenantCode.OptionsColumn.AllowEdit = False
        Me.gvColCovenantCode.Visible = True
        Me.gvColCovenantCode.VisibleIndex = 0
        '
        'gvColBusinessCode
        '
        Me.gvColBusinessCode.Caption = "Business Code"
        Me.gvColBusinessCode.FieldName = "CovBusinessCode"
        Me.gvColBusinessCode.Name = "gvColBusinessCode"
        Me.gvColBusinessCode.OptionsColumn.AllowEdit = False
        Me.gvColBusinessCode.Visible = True
        Me.gvColBusinessCode.VisibleIndex = 1
        '
        'gvColContractId
        '
        Me.gvColContractId.Caption = "ContractId"
        Me.gvColContractId.FieldName = "ContractId"
        Me.gvColContractId.Name = "gvColContractId"
        Me.gvColContractId.OptionsColumn.AllowEdit = False
        Me.gvColContractId.Visible = True
        Me.gvColContractId.VisibleIndex = 2
        '
        'gvColSignedDate
        '
        Me.gvColSignedDate.Caption = "Signed Date"
        Me.gvColSignedDate.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.gvColSignedDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.gvColSignedDate.FieldName = "CovenantSignedDate"
        Me.gvColSignedDate.Name = "gvColSignedDate"
        Me.gvColSignedDate.OptionsColumn.AllowEdit = False
        Me.gvColSignedDate.Visible = True
        Me.gvColSignedDate.VisibleIndex = 3
        '
        'gvColEffectiveFrom
        '
        Me.gvColEffectiveFrom.Caption = "EffectiveFrom"
        Me.gvColEffectiveFrom.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.gvColEffectiveFrom.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.gvColEffectiveFrom.FieldName = "CovenantEffectiveFrom"
        Me.gvColEffectiveFrom.MinWidth = 25
        Me.gvColEffectiveFrom.Name = "gvColEffectiveFrom"
        Me.gvColEffectiveFrom.OptionsColumn.AllowEdit = False
        Me.gvColEffectiveFrom.Visible = True
        Me.gvColEffectiveFrom.VisibleIndex = 4
        Me.gvColEffectiveFrom.Width = 94
        '
        'gvColBranch
        '
        Me.gvColBranch.Caption = "Branch"
        Me.gvColBranch.FieldName = "Branch"
        Me.gvColBranch.MinWidth = 25
        Me.gvColBranch.Name = "gvColBranch"
        Me.gvColBranch.OptionsColumn.AllowEdit = False
        Me.gvColBranch.Visible = True
        Me.gvColBranch.VisibleIndex = 5
        Me.gvColBranch.Width = 94
        '
        'gvColLastKeyInBy
        '
        Me.gvColLastKeyInBy.Caption = "Updated By"
        Me.gvColLastKeyInBy.FieldName = "LastKeyInBy"
        Me.gvColLastKeyInBy.MinWidth = 25
        Me.gvColLastKeyInBy.Name = "gvColLastKeyInBy"
        Me.gvColLastKeyInBy.OptionsColumn.AllowEdit = False
        Me.gvColLastKeyInBy.Visible = True
        Me.gvColLastKeyInBy.VisibleIndex = 6
        Me.gvColLastKeyInBy.Width = 94
        '
        'gvLastKeyInDate
        '
        Me.gvLastKeyInDate.Caption = "Last Updated"
        Me.gvLastKeyInDate.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.gvLastKeyInDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.gvLastKeyInDate.FieldName = "LastKeyInDate"
        Me.gvLastKeyInDate.MinWidth = 25
        Me.gvLastKeyInDate.Name = "gvLastKeyInDate"
        Me.gvLastKeyInDate.OptionsColumn.AllowEdit = False
        Me.gvLastKeyInDate.Visible = True
        Me.gvLastKeyInDate.VisibleIndex = 7
        Me.gvLastKeyInDate.Width = 94
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = resources.GetObject("PicHeader.EditValue")
        Me.PicHeader.Location = New System.Drawing.Point(27, 0)
        Me.PicHeader.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.PicHeader.Size = New System.Drawing.Size(66, 68)
        Me.PicHeader.TabIndex = 5
        '
        'LblHeaderDesc
        '
        Me.LblHeaderDesc.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblHeaderDesc.Appearance.ForeColor = System.Drawing.Color.White
        Me.LblHeaderDesc.Appearance.Options.UseFont = True
        Me.LblHeaderDesc.Appearance.Options.UseForeColor = True
        Me.LblHeaderDesc.Location = New System.Drawing.Point(125, 35)
        Me.LblHeaderDesc.Name = "LblHeaderDesc"
        Me.LblHeaderDesc.Size = New System.Drawing.Size(267, 20)
        Me.LblHeaderDesc.TabIndex = 1
        Me.LblHeaderDesc.Text = "Covenant Code Details Maintenance Screen"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BtnNew, Me.ToolStripSeparator1, Me.BtnRefresh, Me.ToolStripSeparator2, Me.BtnEdit, Me.BtnDelete, Me.ToolStripSeparator3, Me.BtnDuplicate, Me.BtnExcel})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 90)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip1.Size = New System.Drawing.Size(968, 27)
        Me.ToolStrip1.TabIndex = 44
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'BtnNew
        '
        Me.BtnNew.ForeColor = System.Drawing.Color.Black
        Me.BtnNew.Image = CType(resources.GetObject("BtnNew.Image"), System.Drawing.Image)
        Me.BtnNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.Size = New System.Drawing.Size(63, 24)
        Me.BtnNew.Text = "New"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 27)
        '
        'BtnRefresh
        '
        Me.BtnRefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnRefresh.Image = My.Resources.Resources.Fendaren_Refresh_S
        Me.BtnRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnRefresh.Name = "BtnRefresh"
        Me.BtnRefresh.Size = New System.Drawing.Size(29, 24)
        Me.BtnRefresh.Text = "Refresh"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 27)
        '
        'BtnEdit
        '
        Me.BtnEdit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnEdit.Image = My.Resources.Resources.Fendaren_Edit_S
        Me.BtnEdit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnEdit.Name = "BtnEdit"
        Me.BtnEdit.Size = New System.Drawing.Size(29, 24)
        Me.BtnEdit.Text = "Edit"
        '
        'BtnDelete
        '
        Me.BtnDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnDelete.Image = My.Resources.Resources.Fendaren_Delete_S
        Me.BtnDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnDelete.Name = "BtnDelete"
        Me.BtnDelete.Size = New System.Drawing.Size(29, 24)
        Me.BtnDelete.Text = "Delete"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 27)
        '
        'BtnExcel
        '
        Me.BtnExcel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnExcel.Image = My.Resources.Resources.Fendaren_Excel_S
        Me.BtnExcel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnExcel.Name = "BtnExcel"
        Me.BtnExcel.Size = New System.Drawing.Size(29, 24)
        Me.BtnExcel.Text = "Export to Excel"
        '
        'pHeader
        '
        Me.pHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(163, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.pHeader.Controls.Add(Me.PicHeader)
        Me.pHeader.Controls.Add(Me.LblHeaderDesc)
        Me.pHeader.Controls.Add(Me.LblHeader)
        Me.pHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.pHeader.Location = New System.Drawing.Point(0, 0)
        Me.pHeader.Name = "pHeader"
        Me.pHeader.Size = New System.Drawing.Size(968, 90)
        Me.pHeader.TabIndex = 41
        '
        'gvDeleted
        '
        Me.gvDeleted.Caption = "Deleted"
        Me.gvDeleted.FieldName = "Deleted"
        Me.gvDeleted.MinWidth = 25
        Me.gvDeleted.Name = "gvDeleted"
        Me.gvDeleted.OptionsColumn.AllowEdit = False
        Me.gvDeleted.Visible = True
        Me.gvDeleted.VisibleIndex = 8
        Me.gvDeleted.Width = 94
        '
        'UcRAGLodCovenant
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Grid_Data)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.pHeader)
        Me.Name = "UcRAGLodCovenant"
        Me.Size = New System.Drawing.Size(968, 617)
        CType(Me.Grid_Data, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.pHeader.ResumeLayout(False)
        Me.pHeader.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BtnDuplicate As ToolStripButton
    Friend WithEvents LblHeader As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Grid_Data As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gvColCovenantCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColBusinessCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColContractId As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColSignedDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LblHeaderDesc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents BtnNew As ToolStripButton
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents BtnRefresh As ToolStripButton
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents BtnEdit As ToolStripButton
    Friend WithEvents BtnDelete As ToolStripButton
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents BtnExcel As ToolStripButton
    Friend WithEvents pHeader As Panel
    Friend WithEvents gvColEffectiveFrom As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColBranch As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColLastKeyInBy As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvLastKeyInDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvDeleted As DevExpress.XtraGrid.Columns.GridColumn
End Class
