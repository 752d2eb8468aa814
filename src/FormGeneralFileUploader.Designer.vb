<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormGeneralFileUploader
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormGeneralFileUploader))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.GrpPriceUpload = New DevExpress.XtraEditors.GroupControl()
        Me.BtnClearSelectedFiles = New DevExpress.XtraEditors.SimpleButton()
        Me.ListViewSelectedFiles = New System.Windows.Forms.ListView()
        Me.LookupFileOption = New DevExpress.XtraEditors.LookUpEdit()
        Me.LblFileOption = New DevExpress.XtraEditors.LabelControl()
        Me.LblSelectedFiles = New DevExpress.XtraEditors.LabelControl()
        Me.BtnBrowse = New DevExpress.XtraEditors.SimpleButton()
        Me.PnSave = New DevExpress.XtraEditors.PanelControl()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpPriceUpload, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpPriceUpload.SuspendLayout()
        CType(Me.LookupFileOption.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnSave, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnSave.SuspendLayout()
        Me.SuspendLayout()
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(501, 50)
        Me.PnHeader.TabIndex = 65
        '
        'LblTitle
        '
        Me.LblTitle.Location = New System.Drawing.Point(87, 18)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(102, 13)
        Me.LblTitle.TabIndex = 3
        Me.LblTitle.Text = "General File Uploader"
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = CType(resources.GetObject("PicHeader.EditValue"), Object)
        Me.PicHeader.Location = New System.Drawing.Point(30, 5)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Size = New System.Drawing.Size(40, 40)
        Me.PicHeader.TabIndex = 0
        '
        'GrpPriceUpload
        '
        Me.GrpPriceUpload.Controls.Add(Me.BtnClearSelectedFiles)
        Me.GrpPriceUpload.Controls.Add(Me.ListViewSelectedFiles)
        Me.GrpPriceUpload.Controls.Add(Me.LookupFileOption)
        Me.GrpPriceUpload.Controls.Add(Me.LblFileOption)
        Me.GrpPriceUpload.Controls.Add(Me.LblSelectedFiles)
        Me.GrpPriceUpload.Controls.Add(Me.BtnBrowse)
        Me.GrpPriceUpload.Controls.Add(Me.PnSave)
        Me.GrpPriceUpload.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpPriceUpload.Location = New System.Drawing.Point(0, 50)
        Me.GrpPriceUpload.Name = "GrpPriceUpload"
        Me.GrpPriceUpload.Size = New System.Drawing.Size(501, 309)
        Me.GrpPriceUpload.TabIndex = 66
        Me.GrpPriceUpload.Text = "File Upload Information"
        '
        'BtnClearSelectedFiles
        '
        Me.BtnClearSelectedFiles.ImageOptions.Image = CType(resources.GetObject("btnClearSelectedFiles.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnClearSelectedFiles.Location = New System.Drawing.Point(10, 223)
        Me.BtnClearSelectedFiles.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BtnClearSelectedFiles.Name = "BtnClearSelectedFiles"
        Me.BtnClearSelectedFiles.Size = New System.Drawing.Size(145, 25)
        Me.BtnClearSelectedFiles.TabIndex = 4
        Me.BtnClearSelectedFiles.Text = "Clear all selected files"
        '
        'ListViewSelectedFiles
        '
        Me.ListViewSelectedFiles.HideSelection = False
        Me.ListViewSelectedFiles.Location = New System.Drawing.Point(10, 89)
        Me.ListViewSelectedFiles.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ListViewSelectedFiles.Name = "ListViewSelectedFiles"
        Me.ListViewSelectedFiles.Size = New System.Drawing.Size(481, 130)
        Me.ListViewSelectedFiles.TabIndex = 3
        Me.ListViewSelectedFiles.UseCompatibleStateImageBehavior = False
        Me.ListViewSelectedFiles.View = System.Windows.Forms.View.Details
        '
        'LookupFileOption
        '
        Me.LookupFileOption.Location = New System.Drawing.Point(169, 36)
        Me.LookupFileOption.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LookupFileOption.Name = "LookupFileOption"
        Me.LookupFileOption.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookupFileOption.Size = New System.Drawing.Size(150, 20)
        Me.LookupFileOption.TabIndex = 1
        '
        'LblFileOption
        '
        Me.LblFileOption.Location = New System.Drawing.Point(30, 39)
        Me.LblFileOption.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblFileOption.Name = "LblFileOption"
        Me.LblFileOption.Size = New System.Drawing.Size(58, 13)
        Me.LblFileOption.TabIndex = 71
        Me.LblFileOption.Text = "File Option :"
        '
        'LblSelectedFiles
        '
        Me.LblSelectedFiles.Location = New System.Drawing.Point(30, 66)
        Me.LblSelectedFiles.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblSelectedFiles.Name = "LblSelectedFiles"
        Me.LblSelectedFiles.Size = New System.Drawing.Size(117, 13)
        Me.LblSelectedFiles.TabIndex = 68
        Me.LblSelectedFiles.Text = "Select file(s) to upload : "
        '
        'BtnBrowse
        '
        Me.BtnBrowse.ImageOptions.Image = CType(resources.GetObject("btnBrowse.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnBrowse.Location = New System.Drawing.Point(169, 60)
        Me.BtnBrowse.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BtnBrowse.Name = "BtnBrowse"
        Me.BtnBrowse.Size = New System.Drawing.Size(150, 25)
        Me.BtnBrowse.TabIndex = 2
        Me.BtnBrowse.Text = "Browse"
        '
        'PnSave
        '
        Me.PnSave.Controls.Add(Me.BtnSave)
        Me.PnSave.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnSave.Location = New System.Drawing.Point(2, 257)
        Me.PnSave.Name = "PnSave"
        Me.PnSave.Size = New System.Drawing.Size(497, 50)
        Me.PnSave.TabIndex = 66
        '
        'BtnSave
        '
        Me.BtnSave.ImageOptions.Image = CType(resources.GetObject("btnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnSave.Location = New System.Drawing.Point(389, 6)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(100, 40)
        ToolTipTitleItem1.Text = "Upload"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Click To Upload selected file(s) to server."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.BtnSave.SuperTip = SuperToolTip1
        Me.BtnSave.TabIndex = 5
        Me.BtnSave.Text = "&Upload"
        '
        'FormGeneralFileUploader
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(501, 359)
        Me.Controls.Add(Me.GrpPriceUpload)
        Me.Controls.Add(Me.PnHeader)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Image = CType(resources.GetObject("FormGeneralFileUploader.IconOptions.Image"), System.Drawing.Image)
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.MaximizeBox = False
        Me.Name = "FormGeneralFileUploader"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "General File Uploader Screen"
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpPriceUpload, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpPriceUpload.ResumeLayout(False)
        Me.GrpPriceUpload.PerformLayout()
        CType(Me.LookupFileOption.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnSave, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnSave.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents GrpPriceUpload As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LblSelectedFiles As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BtnBrowse As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PnSave As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LblFileOption As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookupFileOption As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ListViewSelectedFiles As ListView
    Friend WithEvents BtnClearSelectedFiles As DevExpress.XtraEditors.SimpleButton
End Class
