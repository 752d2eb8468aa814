<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormUserStatusReport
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
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(FormUserStatusReport))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.GridData = New DevExpress.XtraGrid.GridControl()
        Me.GridViewData = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GrpUserStus = New DevExpress.XtraEditors.GroupControl()
        Me.LblReportType = New DevExpress.XtraEditors.LabelControl()
        Me.BtnPrintPreview = New DevExpress.XtraEditors.SimpleButton()
        Me.CmbReportTypes = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.PnFooter = New DevExpress.XtraEditors.PanelControl()
        CType(Me.GridData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpUserStus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpUserStus.SuspendLayout()
        CType(Me.CmbReportTypes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnFooter.SuspendLayout()
        Me.SuspendLayout()
        '
        'GridData
        '
        Me.GridData.Location = New System.Drawing.Point(20, 163)
        Me.GridData.MainView = Me.GridViewData
        Me.GridData.Name = "GridData"
        Me.GridData.Size = New System.Drawing.Size(559, 268)
        Me.GridData.TabIndex = 0
        Me.GridData.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewData})
        Me.GridData.Visible = False
        '
        'GridViewData
        '
        Me.GridViewData.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridViewData.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridViewData.Appearance.Row.Options.UseTextOptions = True
        Me.GridViewData.Appearance.Row.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridViewData.GridControl = Me.GridData
        Me.GridViewData.Name = "GridViewData"
        '
        'GrpUserStus
        '
        Me.GrpUserStus.Controls.Add(Me.GridData)
        Me.GrpUserStus.Controls.Add(Me.LblReportType)
        Me.GrpUserStus.Controls.Add(Me.CmbReportTypes)
        Me.GrpUserStus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpUserStus.Location = New System.Drawing.Point(0, 50)
        Me.GrpUserStus.Name = "GrpUserStus"
        Me.GrpUserStus.Size = New System.Drawing.Size(362, 140)
        Me.GrpUserStus.TabIndex = 19
        Me.GrpUserStus.Text = "User Status"
        '
        'LblReportType
        '
        Me.LblReportType.Location = New System.Drawing.Point(48, 42)
        Me.LblReportType.Name = "LblReportType"
        Me.LblReportType.Size = New System.Drawing.Size(70, 13)
        Me.LblReportType.TabIndex = 2
        Me.LblReportType.Text = "LblReportType"
        '
        'BtnPrintPreview
        '
        Me.BtnPrintPreview.ImageOptions.Image = CType(resources.GetObject("BtnPrintPreview.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnPrintPreview.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.BtnPrintPreview.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.BtnPrintPreview.Location = New System.Drawing.Point(257, 5)
        Me.BtnPrintPreview.Name = "BtnPrintPreview"
        Me.BtnPrintPreview.Size = New System.Drawing.Size(100, 40)
        ToolTipTitleItem1.Text = "Print Preview"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Click to preview the print"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.BtnPrintPreview.SuperTip = SuperToolTip1
        Me.BtnPrintPreview.TabIndex = 1
        Me.BtnPrintPreview.Text = "Print"
        '
        'CmbReportTypes
        '
        Me.CmbReportTypes.Location = New System.Drawing.Point(146, 39)
        Me.CmbReportTypes.Name = "CmbReportTypes"
        Me.CmbReportTypes.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbReportTypes.Properties.Appearance.Options.UseBackColor = True
        Me.CmbReportTypes.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbReportTypes.Properties.Items.AddRange(New Object() {"Active", "Inactive", "Locked", "Suspended", "Dormant"})
        Me.CmbReportTypes.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.CmbReportTypes.Size = New System.Drawing.Size(150, 20)
        Me.CmbReportTypes.TabIndex = 0
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(362, 50)
        Me.PnHeader.TabIndex = 62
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
        Me.PicHeader.EditValue = resources.GetObject("PicHeader.EditValue")
        Me.PicHeader.Location = New System.Drawing.Point(25, 5)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Size = New System.Drawing.Size(40, 40)
        Me.PicHeader.TabIndex = 0
        '
        'PnFooter
        '
        Me.PnFooter.Controls.Add(Me.BtnPrintPreview)
        Me.PnFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnFooter.Location = New System.Drawing.Point(0, 190)
        Me.PnFooter.Name = "PnFooter"
        Me.PnFooter.Size = New System.Drawing.Size(362, 50)
        Me.PnFooter.TabIndex = 63
        '
        'FormUserStatusReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(362, 240)
        Me.Controls.Add(Me.GrpUserStus)
        Me.Controls.Add(Me.PnFooter)
        Me.Controls.Add(Me.PnHeader)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FormUserStatusReport"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormUserStatusReport"
        CType(Me.GridData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpUserStus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpUserStus.ResumeLayout(False)
        Me.GrpUserStus.PerformLayout()
        CType(Me.CmbReportTypes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnFooter.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GridData As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewData As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GrpUserStus As DevExpress.XtraEditors.GroupControl
    Friend WithEvents BtnPrintPreview As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmbReportTypes As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LblReportType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents PnFooter As DevExpress.XtraEditors.PanelControl
End Class
