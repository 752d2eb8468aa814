<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcRAGAgentCommCatSDF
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRAGAgentCommCatSDF))
        Me.gvColAgentComCat = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Grid_View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Grid_Data = New DevExpress.XtraGrid.GridControl()
        Me.TxtSearch = New DevExpress.XtraEditors.TextEdit()
        Me.LblSearchLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.LblHeaderDesc = New DevExpress.XtraEditors.LabelControl()
        Me.BtnSearch = New DevExpress.XtraEditors.SimpleButton()
        Me.LblHeader = New DevExpress.XtraEditors.LabelControl()
        Me.BtnExcel = New System.Windows.Forms.ToolStripButton()
        Me.BtnDuplicate = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnDelete = New System.Windows.Forms.ToolStripButton()
        Me.BtnEdit = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnRefresh = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnNew = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.pHeader = New System.Windows.Forms.Panel()
        Me.gvAgencyCode = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.Grid_View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grid_Data, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSearch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.pHeader.SuspendLayout()
        Me.SuspendLayout()
        '
        'gvColAgentComCat
        '
        Me.gvColAgentComCat.Caption = "Agent Comm Category"
        Me.gvColAgentComCat.FieldName = "qAgentComCategory"
        Me.gvColAgentComCat.Name = "gvColAgentComCat"
        Me.gvColAgentComCat.Visible = True
        Me.gvColAgentComCat.VisibleIndex = 0
        '
        'Grid_View
        '
        Me.Grid_View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColAgentComCat, Me.gvColDescription, Me.gvAgencyCode})
        Me.Grid_View.GridControl = Me.Grid_Data
        Me.Grid_View.Name = "Grid_View"
        Me.Grid_View.OptionsBehavior.Editable = False
        '
        'gvColDescription
        '
        Me.gvColDescription.Caption = "Description"
        Me.gvColDescription.FieldName = "Description"
        Me.gvColDescription.MinWidth = 25
        Me.gvColDescription.Name = "gvColDescription"
        Me.gvColDescription.Visible = True
        Me.gvColDescription.VisibleIndex = 1
        Me.gvColDescription.Width = 94
        '
        'Grid_Data
        '
        Me.Grid_Data.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid_Data.Location = New System.Drawing.Point(0, 87)
        Me.Grid_Data.MainView = Me.Grid_View
        Me.Grid_Data.Name = "Grid_Data"
        Me.Grid_Data.Size = New System.Drawing.Size(841, 473)
        Me.Grid_Data.TabIndex = 38
        Me.Grid_Data.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.Grid_View})
        '
        'TxtSearch
        '
        Me.TxtSearch.Location = New System.Drawing.Point(308, 63)
        Me.TxtSearch.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtSearch.Name = "TxtSearch"
        Me.TxtSearch.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtSearch.Properties.Appearance.Options.UseBackColor = True
        Me.TxtSearch.Size = New System.Drawing.Size(199, 22)
        Me.TxtSearch.TabIndex = 36
        '
        'LblSearchLabel
        '
        Me.LblSearchLabel.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LblSearchLabel.Appearance.Options.UseBackColor = True
        Me.LblSearchLabel.Location = New System.Drawing.Point(253, 66)
        Me.LblSearchLabel.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblSearchLabel.Name = "LblSearchLabel"
        Me.LblSearchLabel.Size = New System.Drawing.Size(49, 16)
        Me.LblSearchLabel.TabIndex = 35
        Me.LblSearchLabel.Text = "Search :"
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = resources.GetObject("PicHeader.EditValue")
        Me.PicHeader.Location = New System.Drawing.Point(27, -2)
        Me.PicHeader.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.PicHeader.Size = New System.Drawing.Size(66, 68)
        Me.PicHeader.TabIndex = 4
        '
        'LblHeaderDesc
        '
        Me.LblHeaderDesc.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblHeaderDesc.Appearance.ForeColor = System.Drawing.Color.White
        Me.LblHeaderDesc.Appearance.Options.UseFont = True
        Me.LblHeaderDesc.Appearance.Options.UseForeColor = True
        Me.LblHeaderDesc.Location = New System.Drawing.Point(125, 34)
        Me.LblHeaderDesc.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblHeaderDesc.Name = "LblHeaderDesc"
        Me.LblHeaderDesc.Size = New System.Drawing.Size(302, 20)
        Me.LblHeaderDesc.TabIndex = 1
        Me.LblHeaderDesc.Text = "Agent Commission Category Maintenance Screen"
        '
        'BtnSearch
        '
        Me.BtnSearch.Location = New System.Drawing.Point(513, 63)
        Me.BtnSearch.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BtnSearch.Name = "BtnSearch"
        Me.BtnSearch.Size = New System.Drawing.Size(100, 23)
        Me.BtnSearch.TabIndex = 37
        Me.BtnSearch.Text = "Search"
        '
        'LblHeader
        '
        Me.LblHeader.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblHeader.Appearance.ForeColor = System.Drawing.Color.White
        Me.LblHeader.Appearance.Options.UseFont = True
        Me.LblHeader.Appearance.Options.UseForeColor = True
        Me.LblHeader.Location = New System.Drawing.Point(125, 5)
        Me.LblHeader.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblHeader.Name = "LblHeader"
        Me.LblHeader.Size = New System.Drawing.Size(275, 28)
        Me.LblHeader.TabIndex = 0
        Me.LblHeader.Text = "Agent Commission Category SDF"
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
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 27)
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
        'BtnEdit
        '
        Me.BtnEdit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnEdit.Image = My.Resources.Resources.Fendaren_Edit_S
        Me.BtnEdit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnEdit.Name = "BtnEdit"
        Me.BtnEdit.Size = New System.Drawing.Size(29, 24)
        Me.BtnEdit.Text = "Edit"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 27)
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
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 27)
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
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BtnNew, Me.ToolStripSeparator1, Me.BtnRefresh, Me.ToolStripSeparator2, Me.BtnEdit, Me.BtnDelete, Me.ToolStripSeparator3, Me.BtnDuplicate, Me.BtnExcel})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 60)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip1.Size = New System.Drawing.Size(841, 27)
        Me.ToolStrip1.TabIndex = 34
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'pHeader
        '
        Me.pHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(163, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.pHeader.Controls.Add(Me.PicHeader)
        Me.pHeader.Controls.Add(Me.LblHeaderDesc)
        Me.pHeader.Controls.Add(Me.LblHeader)
        Me.pHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.pHeader.Location = New System.Drawing.Point(0, 0)
        Me.pHeader.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.pHeader.Name = "pHeader"
        Me.pHeader.Size = New System.Drawing.Size(841, 60)
        Me.pHeader.TabIndex = 33
        '
        'gvAgencyCode
        '
        Me.gvAgencyCode.Caption = "Agency Code"
        Me.gvAgencyCode.FieldName = "qAgencyCode"
        Me.gvAgencyCode.MinWidth = 25
        Me.gvAgencyCode.Name = "gvAgencyCode"
        Me.gvAgencyCode.Visible = True
        Me.gvAgencyCode.VisibleIndex = 2
        Me.gvAgencyCode.Width = 94
        '
        'UcRAGAgentCommCatSDF
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Grid_Data)
        Me.Controls.Add(Me.TxtSearch)
        Me.Controls.Add(Me.LblSearchLabel)
        Me.Controls.Add(Me.BtnSearch)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.pHeader)
        Me.Name = "UcRAGAgentCommCatSDF"
        Me.Size = New System.Drawing.Size(841, 560)
        CType(Me.Grid_View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid_Data, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtSearch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.pHeader.ResumeLayout(False)
        Me.pHeader.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents gvColAgentComCat As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Grid_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Grid_Data As DevExpress.XtraGrid.GridControl
    Friend WithEvents TxtSearch As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblSearchLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LblHeaderDesc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BtnSearch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LblHeader As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BtnExcel As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtnDuplicate As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BtnDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtnEdit As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BtnRefresh As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BtnNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents pHeader As System.Windows.Forms.Panel
    Friend WithEvents gvColDescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvAgencyCode As DevExpress.XtraGrid.Columns.GridColumn

End Class
