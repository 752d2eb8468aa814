<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRAAMLBreachAttachment
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRAAMLBreachAttachment))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.LblSelectedFiles = New DevExpress.XtraEditors.LabelControl()
        Me.BtnBrowse = New DevExpress.XtraEditors.SimpleButton()
        Me.PnSave = New DevExpress.XtraEditors.PanelControl()
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.GcAttachments = New DevExpress.XtraGrid.GridControl()
        Me.GvAttachments = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ColFileName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColDownload = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColDelete = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepoBtnDownload = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.RepoBtnDelete = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        CType(Me.PnSave, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnSave.SuspendLayout()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GcAttachments, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GvAttachments, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepoBtnDownload, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepoBtnDelete, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtnSave
        '
        Me.BtnSave.ImageOptions.Image = CType(resources.GetObject("BtnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnSave.Location = New System.Drawing.Point(454, 7)
        Me.BtnSave.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(117, 49)
        ToolTipTitleItem1.Text = "Upload"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Click To Upload selected file(s) to server."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.BtnSave.SuperTip = SuperToolTip1
        Me.BtnSave.TabIndex = 5
        Me.BtnSave.Text = "&Close"
        '
        'LblSelectedFiles
        '
        Me.LblSelectedFiles.Location = New System.Drawing.Point(45, 75)
        Me.LblSelectedFiles.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblSelectedFiles.Name = "LblSelectedFiles"
        Me.LblSelectedFiles.Size = New System.Drawing.Size(142, 16)
        Me.LblSelectedFiles.TabIndex = 78
        Me.LblSelectedFiles.Text = "Select file(s) to upload : "
        '
        'BtnBrowse
        '
        Me.BtnBrowse.ImageOptions.Image = CType(resources.GetObject("BtnBrowse.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnBrowse.Location = New System.Drawing.Point(207, 68)
        Me.BtnBrowse.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.BtnBrowse.Name = "BtnBrowse"
        Me.BtnBrowse.Size = New System.Drawing.Size(175, 31)
        Me.BtnBrowse.TabIndex = 73
        Me.BtnBrowse.Text = "Browse"
        '
        'PnSave
        '
        Me.PnSave.Controls.Add(Me.BtnSave)
        Me.PnSave.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnSave.Location = New System.Drawing.Point(0, 439)
        Me.PnSave.Margin = New System.Windows.Forms.Padding(4)
        Me.PnSave.Name = "PnSave"
        Me.PnSave.Size = New System.Drawing.Size(609, 62)
        Me.PnSave.TabIndex = 77
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Margin = New System.Windows.Forms.Padding(4)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(609, 62)
        Me.PnHeader.TabIndex = 76
        '
        'LblTitle
        '
        Me.LblTitle.Location = New System.Drawing.Point(102, 22)
        Me.LblTitle.Margin = New System.Windows.Forms.Padding(4)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(184, 16)
        Me.LblTitle.TabIndex = 3
        Me.LblTitle.Text = "AML Breach Action's Attachment"
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = resources.GetObject("PicHeader.EditValue")
        Me.PicHeader.Location = New System.Drawing.Point(35, 6)
        Me.PicHeader.Margin = New System.Windows.Forms.Padding(4)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Size = New System.Drawing.Size(47, 49)
        Me.PicHeader.TabIndex = 0
        '
        'GcAttachments
        '
        Me.GcAttachments.Location = New System.Drawing.Point(35, 110)
        Me.GcAttachments.MainView = Me.GvAttachments
        Me.GcAttachments.Margin = New System.Windows.Forms.Padding(4)
        Me.GcAttachments.Name = "GcAttachments"
        Me.GcAttachments.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepoBtnDownload, Me.RepoBtnDelete})
        Me.GcAttachments.Size = New System.Drawing.Size(536, 314)
        Me.GcAttachments.TabIndex = 79
        Me.GcAttachments.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GvAttachments})
        '
        'GvAttachments
        '
        Me.GvAttachments.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColFileName, Me.ColDownload, Me.ColDelete})
        Me.GvAttachments.GridControl = Me.GcAttachments
        Me.GvAttachments.Name = "GvAttachments"
        Me.GvAttachments.OptionsBehavior.Editable = True
        Me.GvAttachments.OptionsBehavior.ReadOnly = True
        Me.GvAttachments.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GvAttachments.OptionsView.ShowGroupPanel = False
        '
        'ColFileName
        '
        Me.ColFileName.Caption = "File Name"
        Me.ColFileName.FieldName = "FileName"
        Me.ColFileName.MinWidth = 25
        Me.ColFileName.Name = "ColFileName"
        Me.ColFileName.OptionsColumn.AllowEdit = False
        Me.ColFileName.OptionsColumn.ReadOnly = True
        Me.ColFileName.Visible = True
        Me.ColFileName.VisibleIndex = 0
        Me.ColFileName.Width = 260
        '
        'ColDownload
        '
        Me.ColDownload.Caption = ""
        Me.ColDownload.ColumnEdit = Me.RepoBtnDownload
        Me.ColDownload.MinWidth = 25
        Me.ColDownload.Name = "ColDownload"
        Me.ColDownload.OptionsColumn.AllowEdit = True
        Me.ColDownload.OptionsColumn.ReadOnly = False
        Me.ColDownload.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways
        Me.ColDownload.Visible = True
        Me.ColDownload.VisibleIndex = 1
        Me.ColDownload.Width = 110
        '
        'ColDelete
        '
        Me.ColDelete.Caption = ""
        Me.ColDelete.ColumnEdit = Me.RepoBtnDelete
        Me.ColDelete.MinWidth = 25
        Me.ColDelete.Name = "ColDelete"
        Me.ColDelete.OptionsColumn.AllowEdit = True
        Me.ColDelete.OptionsColumn.ReadOnly = False
        Me.ColDelete.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways
        Me.ColDelete.Visible = True
        Me.ColDelete.VisibleIndex = 2
        Me.ColDelete.Width = 90
        '
        'RepoBtnDownload
        '
        Me.RepoBtnDownload.AutoHeight = False
        Me.RepoBtnDownload.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        Me.RepoBtnDownload.Name = "RepoBtnDownload"
        Me.RepoBtnDownload.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'RepoBtnDelete
        '
        Me.RepoBtnDelete.AutoHeight = False
        Me.RepoBtnDelete.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        Me.RepoBtnDelete.Name = "RepoBtnDelete"
        Me.RepoBtnDelete.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'FormRAAMLBreachAttachment
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(609, 501)
        Me.Controls.Add(Me.GcAttachments)
        Me.Controls.Add(Me.LblSelectedFiles)
        Me.Controls.Add(Me.BtnBrowse)
        Me.Controls.Add(Me.PnSave)
        Me.Controls.Add(Me.PnHeader)
        Me.Name = "FormRAAMLBreachAttachment"
        Me.Text = "FormRAAMLBreachAttachment"
        CType(Me.PnSave, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnSave.ResumeLayout(False)
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GcAttachments, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GvAttachments, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepoBtnDownload, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepoBtnDelete, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LblSelectedFiles As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BtnBrowse As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PnSave As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents GcAttachments As DevExpress.XtraGrid.GridControl
    Friend WithEvents GvAttachments As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColFileName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColDownload As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColDelete As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepoBtnDownload As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents RepoBtnDelete As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
End Class
