<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormBPAMBondRating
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormBPAMBondRating))
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.DtBizDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblBizDate = New System.Windows.Forms.Label()
        Me.BtnUpdBondRtg = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnPathSetting = New DevExpress.XtraEditors.SimpleButton()
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.dgvMissingRatings = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.RatingAgency = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Rating = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.BtnExcelDownload = New System.Windows.Forms.ToolStripButton()
        Me.lblMissingRtg = New DevExpress.XtraEditors.LabelControl()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtBizDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtBizDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.dgvMissingRatings, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'LblTitle
        '
        Me.LblTitle.Appearance.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.LblTitle.Appearance.Options.UseFont = True
        Me.LblTitle.Location = New System.Drawing.Point(302, 56)
        Me.LblTitle.Margin = New System.Windows.Forms.Padding(4)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(504, 34)
        Me.LblTitle.TabIndex = 7
        Me.LblTitle.Text = "BPAM | Bond Rating Update Screen"
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = resources.GetObject("PicHeader.EditValue")
        Me.PicHeader.Location = New System.Drawing.Point(94, 27)
        Me.PicHeader.Margin = New System.Windows.Forms.Padding(4)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Size = New System.Drawing.Size(105, 86)
        Me.PicHeader.TabIndex = 6
        '
        'DtBizDate
        '
        Me.DtBizDate.EditValue = Nothing
        Me.DtBizDate.Location = New System.Drawing.Point(440, 265)
        Me.DtBizDate.Margin = New System.Windows.Forms.Padding(4)
        Me.DtBizDate.Name = "DtBizDate"
        Me.DtBizDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DtBizDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DtBizDate.Size = New System.Drawing.Size(225, 26)
        Me.DtBizDate.TabIndex = 8
        '
        'LblBizDate
        '
        Me.LblBizDate.AutoSize = True
        Me.LblBizDate.Location = New System.Drawing.Point(231, 268)
        Me.LblBizDate.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblBizDate.Name = "LblBizDate"
        Me.LblBizDate.Size = New System.Drawing.Size(112, 19)
        Me.LblBizDate.TabIndex = 9
        Me.LblBizDate.Text = "Business Date:"
        '
        'BtnUpdBondRtg
        '
        Me.BtnUpdBondRtg.Appearance.Options.UseTextOptions = True
        Me.BtnUpdBondRtg.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BtnUpdBondRtg.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BtnUpdBondRtg.ImageOptions.Image = CType(resources.GetObject("BtnUpdBondRtg.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnUpdBondRtg.Location = New System.Drawing.Point(842, 237)
        Me.BtnUpdBondRtg.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnUpdBondRtg.Name = "BtnUpdBondRtg"
        Me.BtnUpdBondRtg.Size = New System.Drawing.Size(269, 81)
        Me.BtnUpdBondRtg.TabIndex = 10
        Me.BtnUpdBondRtg.Text = "Update Bond Ratings"
        '
        'BtnPathSetting
        '
        Me.BtnPathSetting.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnPathSetting.ImageOptions.Image = CType(resources.GetObject("BtnPathSetting.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnPathSetting.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnPathSetting.Location = New System.Drawing.Point(1101, 27)
        Me.BtnPathSetting.Margin = New System.Windows.Forms.Padding(5)
        Me.BtnPathSetting.Name = "BtnPathSetting"
        Me.BtnPathSetting.Size = New System.Drawing.Size(123, 97)
        Me.BtnPathSetting.TabIndex = 11
        Me.BtnPathSetting.Text = "Settings"
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.BtnPathSetting)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Margin = New System.Windows.Forms.Padding(5)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(1304, 156)
        Me.PnHeader.TabIndex = 67
        '
        'dgvMissingRatings
        '
        Me.dgvMissingRatings.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.dgvMissingRatings.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4)
        Me.dgvMissingRatings.Location = New System.Drawing.Point(2, 54)
        Me.dgvMissingRatings.MainView = Me.GridView1
        Me.dgvMissingRatings.Margin = New System.Windows.Forms.Padding(4)
        Me.dgvMissingRatings.Name = "dgvMissingRatings"
        Me.dgvMissingRatings.Size = New System.Drawing.Size(1300, 424)
        Me.dgvMissingRatings.TabIndex = 70
        Me.dgvMissingRatings.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.RatingAgency, Me.Rating})
        Me.GridView1.DetailHeight = 416
        Me.GridView1.GridControl = Me.dgvMissingRatings
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsEditForm.PopupEditFormWidth = 1029
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.ViewCaption = "Missing ratings found. Please update the BPAM Ratings."
        '
        'RatingAgency
        '
        Me.RatingAgency.Caption = "Rating Agency"
        Me.RatingAgency.MinWidth = 32
        Me.RatingAgency.Name = "RatingAgency"
        Me.RatingAgency.Width = 121
        '
        'Rating
        '
        Me.Rating.Caption = "Rating"
        Me.Rating.MinWidth = 32
        Me.Rating.Name = "Rating"
        Me.Rating.Visible = True
        Me.Rating.VisibleIndex = 0
        Me.Rating.Width = 121
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.ToolStrip1)
        Me.PanelControl1.Controls.Add(Me.dgvMissingRatings)
        Me.PanelControl1.Location = New System.Drawing.Point(0, 396)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(5)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1304, 480)
        Me.PanelControl1.TabIndex = 68
        '
        'ToolStrip1
        '
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BtnExcelDownload})
        Me.ToolStrip1.Location = New System.Drawing.Point(2, 2)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1300, 34)
        Me.ToolStrip1.TabIndex = 71
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'BtnExcelDownload
        '
        Me.BtnExcelDownload.Image = My.Resources.Resources.Excel2
        Me.BtnExcelDownload.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnExcelDownload.Name = "BtnExcelDownload"
        Me.BtnExcelDownload.Size = New System.Drawing.Size(122, 29)
        Me.BtnExcelDownload.Text = "Download"
        '
        'lblMissingRtg
        '
        Me.lblMissingRtg.Appearance.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMissingRtg.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblMissingRtg.Appearance.Options.UseFont = True
        Me.lblMissingRtg.Appearance.Options.UseForeColor = True
        Me.lblMissingRtg.Location = New System.Drawing.Point(25, 369)
        Me.lblMissingRtg.Name = "lblMissingRtg"
        Me.lblMissingRtg.Size = New System.Drawing.Size(393, 19)
        Me.lblMissingRtg.TabIndex = 72
        Me.lblMissingRtg.Text = "Missing ratings found. Please update the BPAM Ratings."
        Me.lblMissingRtg.Visible = False
        '
        'FormBPAMBondRating
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(1304, 877)
        Me.Controls.Add(Me.lblMissingRtg)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.BtnUpdBondRtg)
        Me.Controls.Add(Me.DtBizDate)
        Me.Controls.Add(Me.LblBizDate)
        Me.Controls.Add(Me.PnHeader)
        Me.IconOptions.Image = My.Resources.Resources.Fendaren_Company_Diamond
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.Name = "FormBPAMBondRating"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BPAM | Update Bond Rating"
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtBizDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtBizDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.dgvMissingRatings, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents DtBizDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LblBizDate As Label
    Friend WithEvents BtnUpdBondRtg As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnPathSetting As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents dgvMissingRatings As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RatingAgency As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Rating As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents BtnExcelDownload As ToolStripButton
    Friend WithEvents lblMissingRtg As DevExpress.XtraEditors.LabelControl
End Class
