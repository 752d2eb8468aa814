<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCRPGLAssetFinGrpTag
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UCRPGLAssetFinGrpTag))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.gcGLAssetFinGrp = New DevExpress.XtraGrid.GridControl()
        Me.gvGLAssetFinGrp = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.btnSaveAssetFinGrp = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbGLCode = New FendarenControls.FendarenLookUpEdit()
        Me.cmbFinGrp3 = New FendarenControls.FendarenLookUpEdit()
        Me.GLCategory = New DevExpress.XtraEditors.LabelControl()
        Me.FinancialReportGroup3 = New DevExpress.XtraEditors.LabelControl()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
        CType(Me.gcGLAssetFinGrp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvGLAssetFinGrp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.cmbGLCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFinGrp3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'gcGLAssetFinGrp
        '
        Me.gcGLAssetFinGrp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcGLAssetFinGrp.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4)
        Me.gcGLAssetFinGrp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gcGLAssetFinGrp.Location = New System.Drawing.Point(0, 190)
        Me.gcGLAssetFinGrp.MainView = Me.gvGLAssetFinGrp
        Me.gcGLAssetFinGrp.Margin = New System.Windows.Forms.Padding(0)
        Me.gcGLAssetFinGrp.Name = "gcGLAssetFinGrp"
        Me.gcGLAssetFinGrp.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1})
        Me.gcGLAssetFinGrp.Size = New System.Drawing.Size(937, 455)
        Me.gcGLAssetFinGrp.TabIndex = 65
        Me.gcGLAssetFinGrp.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvGLAssetFinGrp})
        '
        'gvGLAssetFinGrp
        '
        Me.gvGLAssetFinGrp.DetailHeight = 431
        Me.gvGLAssetFinGrp.GridControl = Me.gcGLAssetFinGrp
        Me.gvGLAssetFinGrp.Name = "gvGLAssetFinGrp"
        Me.gvGLAssetFinGrp.OptionsEditForm.PopupEditFormWidth = 933
        Me.gvGLAssetFinGrp.OptionsFind.AlwaysVisible = True
        Me.gvGLAssetFinGrp.OptionsSelection.MultiSelect = True
        Me.gvGLAssetFinGrp.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.gvGLAssetFinGrp.OptionsView.ColumnAutoWidth = False
        Me.gvGLAssetFinGrp.OptionsView.ShowGroupPanel = False
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.btnSaveAssetFinGrp)
        Me.PnHeader.Controls.Add(Me.cmbGLCode)
        Me.PnHeader.Controls.Add(Me.cmbFinGrp3)
        Me.PnHeader.Controls.Add(Me.GLCategory)
        Me.PnHeader.Controls.Add(Me.FinancialReportGroup3)
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 27)
        Me.PnHeader.Margin = New System.Windows.Forms.Padding(4)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(937, 163)
        Me.PnHeader.TabIndex = 66
        '
        'btnSaveAssetFinGrp
        '
        Me.btnSaveAssetFinGrp.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnSaveAssetFinGrp.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnSaveAssetFinGrp.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSaveAssetFinGrp.ImageOptions.Image = CType(resources.GetObject("btnSaveAssetFinGrp.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSaveAssetFinGrp.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnSaveAssetFinGrp.Location = New System.Drawing.Point(782, 2)
        Me.btnSaveAssetFinGrp.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSaveAssetFinGrp.Name = "btnSaveAssetFinGrp"
        Me.btnSaveAssetFinGrp.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btnSaveAssetFinGrp.ShowToolTips = False
        Me.btnSaveAssetFinGrp.Size = New System.Drawing.Size(153, 159)
        ToolTipTitleItem1.Text = vbCrLf
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        Me.btnSaveAssetFinGrp.SuperTip = SuperToolTip1
        Me.btnSaveAssetFinGrp.TabIndex = 106
        Me.btnSaveAssetFinGrp.Text = "Save"
        Me.btnSaveAssetFinGrp.ToolTip = "Click here to settle the selected records"
        '
        'cmbGLCode
        '
        Me.cmbGLCode.Location = New System.Drawing.Point(187, 107)
        Me.cmbGLCode.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbGLCode.Name = "cmbGLCode"
        Me.cmbGLCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbGLCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbGLCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbGLCode.Properties.DropDownRows = 8
        Me.cmbGLCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbGLCode.Properties.HotTrackItems = False
        Me.cmbGLCode.Properties.NullText = ""
        Me.cmbGLCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbGLCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.DoubleClick
        Me.cmbGLCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbGLCode.Size = New System.Drawing.Size(204, 22)
        Me.cmbGLCode.TabIndex = 105
        '
        'cmbFinGrp3
        '
        Me.cmbFinGrp3.Location = New System.Drawing.Point(187, 69)
        Me.cmbFinGrp3.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbFinGrp3.Name = "cmbFinGrp3"
        Me.cmbFinGrp3.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFinGrp3.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFinGrp3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbFinGrp3.Properties.DropDownRows = 8
        Me.cmbFinGrp3.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFinGrp3.Properties.HotTrackItems = False
        Me.cmbFinGrp3.Properties.NullText = ""
        Me.cmbFinGrp3.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbFinGrp3.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.DoubleClick
        Me.cmbFinGrp3.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFinGrp3.Size = New System.Drawing.Size(204, 22)
        Me.cmbFinGrp3.TabIndex = 104
        '
        'GLCategory
        '
        Me.GLCategory.Location = New System.Drawing.Point(101, 110)
        Me.GLCategory.Margin = New System.Windows.Forms.Padding(4)
        Me.GLCategory.Name = "GLCategory"
        Me.GLCategory.Size = New System.Drawing.Size(78, 16)
        Me.GLCategory.TabIndex = 103
        Me.GLCategory.Text = "GL Category :"
        '
        'FinancialReportGroup3
        '
        Me.FinancialReportGroup3.Location = New System.Drawing.Point(29, 72)
        Me.FinancialReportGroup3.Margin = New System.Windows.Forms.Padding(4)
        Me.FinancialReportGroup3.Name = "FinancialReportGroup3"
        Me.FinancialReportGroup3.Size = New System.Drawing.Size(150, 16)
        Me.FinancialReportGroup3.TabIndex = 102
        Me.FinancialReportGroup3.Text = "Financial Report Group 3 :"
        '
        'LblTitle
        '
        Me.LblTitle.Location = New System.Drawing.Point(88, 18)
        Me.LblTitle.Margin = New System.Windows.Forms.Padding(4)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(41, 16)
        Me.LblTitle.TabIndex = 3
        Me.LblTitle.Text = "LblTitle"
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = My.Resources.Resources.Broker2
        Me.PicHeader.Location = New System.Drawing.Point(29, 6)
        Me.PicHeader.Margin = New System.Windows.Forms.Padding(4)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Size = New System.Drawing.Size(47, 49)
        Me.PicHeader.TabIndex = 0
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator1, Me.ToolStripButton2, Me.ToolStripSeparator2, Me.ToolStripButton4, Me.ToolStripSeparator3, Me.ToolStripButton5})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip1.Size = New System.Drawing.Size(937, 27)
        Me.ToolStrip1.TabIndex = 64
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 27)
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = My.Resources.Resources.Fendaren_Refresh_S
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(29, 24)
        Me.ToolStripButton2.Text = "Refresh"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 27)
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton4.Image = My.Resources.Resources.Fendaren_Delete_S
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(29, 24)
        Me.ToolStripButton4.Text = "Delete"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 27)
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton5.Image = My.Resources.Resources.Fendaren_Excel_S
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(29, 24)
        Me.ToolStripButton5.Text = "Export to Excel"
        '
        'UCRPGLAssetFinGrpTag
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.gcGLAssetFinGrp)
        Me.Controls.Add(Me.PnHeader)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "UCRPGLAssetFinGrpTag"
        Me.Size = New System.Drawing.Size(937, 645)
        CType(Me.gcGLAssetFinGrp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvGLAssetFinGrp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.cmbGLCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFinGrp3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents gcGLAssetFinGrp As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvGLAssetFinGrp As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents ToolStripButton2 As ToolStripButton
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents ToolStripButton4 As ToolStripButton
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents ToolStripButton5 As ToolStripButton
    Friend WithEvents FinancialReportGroup3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GLCategory As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbGLCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents cmbFinGrp3 As FendarenControls.FendarenLookUpEdit
    Friend WithEvents btnSaveAssetFinGrp As DevExpress.XtraEditors.SimpleButton
End Class
