<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSPPIECLScreen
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormSPPIECLScreen))
        Me.PnTop = New DevExpress.XtraEditors.PanelControl()
        Me.BtnPathSetting = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnMapping = New DevExpress.XtraEditors.SimpleButton()
        Me.DtBizDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblBizDate = New System.Windows.Forms.Label()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.GrpSPPI = New DevExpress.XtraEditors.GroupControl()
        Me.BtnSPPIPassFailReport = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnInSPPI = New DevExpress.XtraEditors.SimpleButton()
        Me.GrpECL = New DevExpress.XtraEditors.GroupControl()
        Me.BtnImportStagingPolicy = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnECLStaging = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnECLReport = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnRAMPSCEL = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnRAMGenerateCSVTemplate = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.PnTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnTop.SuspendLayout()
        CType(Me.DtBizDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtBizDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpSPPI, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpSPPI.SuspendLayout()
        CType(Me.GrpECL, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpECL.SuspendLayout()
        Me.SuspendLayout()
        '
        'PnTop
        '
        Me.PnTop.Controls.Add(Me.BtnPathSetting)
        Me.PnTop.Controls.Add(Me.BtnMapping)
        Me.PnTop.Controls.Add(Me.DtBizDate)
        Me.PnTop.Controls.Add(Me.LblBizDate)
        Me.PnTop.Controls.Add(Me.LblTitle)
        Me.PnTop.Controls.Add(Me.PicHeader)
        Me.PnTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnTop.Location = New System.Drawing.Point(0, 0)
        Me.PnTop.Name = "PnTop"
        Me.PnTop.Size = New System.Drawing.Size(798, 96)
        Me.PnTop.TabIndex = 4
        '
        'BtnPathSetting
        '
        Me.BtnPathSetting.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnPathSetting.ImageOptions.Image = CType(resources.GetObject("BtnPathSetting.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnPathSetting.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnPathSetting.Location = New System.Drawing.Point(630, 14)
        Me.BtnPathSetting.Name = "BtnPathSetting"
        Me.BtnPathSetting.Size = New System.Drawing.Size(75, 66)
        Me.BtnPathSetting.TabIndex = 7
        Me.BtnPathSetting.Text = "Settings"
        '
        'BtnMapping
        '
        Me.BtnMapping.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnMapping.ImageOptions.Image = CType(resources.GetObject("BtnMapping.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnMapping.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnMapping.Location = New System.Drawing.Point(711, 14)
        Me.BtnMapping.Name = "BtnMapping"
        Me.BtnMapping.Size = New System.Drawing.Size(75, 66)
        Me.BtnMapping.TabIndex = 8
        Me.BtnMapping.Text = "Mapping"
        '
        'DtBizDate
        '
        Me.DtBizDate.EditValue = Nothing
        Me.DtBizDate.Location = New System.Drawing.Point(205, 49)
        Me.DtBizDate.Name = "DtBizDate"
        Me.DtBizDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DtBizDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DtBizDate.Size = New System.Drawing.Size(150, 20)
        Me.DtBizDate.TabIndex = 0
        '
        'LblBizDate
        '
        Me.LblBizDate.AutoSize = True
        Me.LblBizDate.Location = New System.Drawing.Point(105, 52)
        Me.LblBizDate.Name = "LblBizDate"
        Me.LblBizDate.Size = New System.Drawing.Size(78, 13)
        Me.LblBizDate.TabIndex = 6
        Me.LblBizDate.Text = "Business Date:"
        '
        'LblTitle
        '
        Me.LblTitle.Appearance.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.LblTitle.Appearance.Options.UseFont = True
        Me.LblTitle.Location = New System.Drawing.Point(108, 20)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(175, 23)
        Me.LblTitle.TabIndex = 5
        Me.LblTitle.Text = "SPPI | ECL Screen"
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = CType(resources.GetObject("PicHeader.EditValue"), Object)
        Me.PicHeader.Location = New System.Drawing.Point(35, 14)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Size = New System.Drawing.Size(64, 64)
        Me.PicHeader.TabIndex = 4
        '
        'GrpSPPI
        '
        Me.GrpSPPI.Controls.Add(Me.BtnSPPIPassFailReport)
        Me.GrpSPPI.Controls.Add(Me.BtnInSPPI)
        Me.GrpSPPI.Dock = System.Windows.Forms.DockStyle.Left
        Me.GrpSPPI.GroupStyle = DevExpress.Utils.GroupStyle.Title
        Me.GrpSPPI.Location = New System.Drawing.Point(0, 96)
        Me.GrpSPPI.Name = "GrpSPPI"
        Me.GrpSPPI.Size = New System.Drawing.Size(383, 398)
        Me.GrpSPPI.TabIndex = 5
        Me.GrpSPPI.Text = "SPPI"
        '
        'BtnSPPIPassFailReport
        '
        Me.BtnSPPIPassFailReport.Appearance.Options.UseTextOptions = True
        Me.BtnSPPIPassFailReport.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BtnSPPIPassFailReport.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BtnSPPIPassFailReport.ImageOptions.Image = CType(resources.GetObject("BtnSPPIPassFailReport.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnSPPIPassFailReport.Location = New System.Drawing.Point(108, 128)
        Me.BtnSPPIPassFailReport.Name = "BtnSPPIPassFailReport"
        Me.BtnSPPIPassFailReport.Size = New System.Drawing.Size(175, 60)
        Me.BtnSPPIPassFailReport.TabIndex = 1
        Me.BtnSPPIPassFailReport.Text = "Pass | Fail Report"
        '
        'BtnInSPPI
        '
        Me.BtnInSPPI.Appearance.Options.UseTextOptions = True
        Me.BtnInSPPI.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BtnInSPPI.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BtnInSPPI.ImageOptions.Image = CType(resources.GetObject("BtnInSPPI.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnInSPPI.Location = New System.Drawing.Point(108, 57)
        Me.BtnInSPPI.Name = "BtnInSPPI"
        Me.BtnInSPPI.Size = New System.Drawing.Size(175, 60)
        Me.BtnInSPPI.TabIndex = 0
        Me.BtnInSPPI.Text = "Upload SPPI | Execute"
        '
        'GrpECL
        '
        Me.GrpECL.Controls.Add(Me.BtnImportStagingPolicy)
        Me.GrpECL.Controls.Add(Me.BtnECLStaging)
        Me.GrpECL.Controls.Add(Me.BtnECLReport)
        Me.GrpECL.Controls.Add(Me.BtnRAMPSCEL)
        Me.GrpECL.Controls.Add(Me.BtnRAMGenerateCSVTemplate)
        Me.GrpECL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpECL.GroupStyle = DevExpress.Utils.GroupStyle.Title
        Me.GrpECL.Location = New System.Drawing.Point(383, 96)
        Me.GrpECL.Name = "GrpECL"
        Me.GrpECL.Size = New System.Drawing.Size(415, 398)
        Me.GrpECL.TabIndex = 6
        Me.GrpECL.Text = "RAM- ECL"
        '
        'BtnImportStagingPolicy
        '
        Me.BtnImportStagingPolicy.Appearance.Options.UseTextOptions = True
        Me.BtnImportStagingPolicy.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BtnImportStagingPolicy.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BtnImportStagingPolicy.ImageOptions.Image = CType(resources.GetObject("BtnImportStagingPolicy.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnImportStagingPolicy.Location = New System.Drawing.Point(121, 57)
        Me.BtnImportStagingPolicy.Name = "BtnImportStagingPolicy"
        Me.BtnImportStagingPolicy.Size = New System.Drawing.Size(175, 60)
        Me.BtnImportStagingPolicy.TabIndex = 4
        Me.BtnImportStagingPolicy.Text = "Import ECL Staging Policy"
        '
        'BtnECLStaging
        '
        Me.BtnECLStaging.Appearance.Options.UseTextOptions = True
        Me.BtnECLStaging.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BtnECLStaging.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BtnECLStaging.ImageOptions.Image = My.Resources.Resources.BondRating
        Me.BtnECLStaging.Location = New System.Drawing.Point(121, 123)
        Me.BtnECLStaging.Name = "BtnECLStaging"
        Me.BtnECLStaging.Size = New System.Drawing.Size(175, 60)
        Me.BtnECLStaging.TabIndex = 3
        Me.BtnECLStaging.Text = "Update ECL Staging - using BPAMERS"
        '
        'BtnECLReport
        '
        Me.BtnECLReport.Appearance.Options.UseTextOptions = True
        Me.BtnECLReport.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BtnECLReport.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BtnECLReport.ImageOptions.Image = CType(resources.GetObject("BtnECLReport.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnECLReport.Location = New System.Drawing.Point(121, 321)
        Me.BtnECLReport.Name = "BtnECLReport"
        Me.BtnECLReport.Size = New System.Drawing.Size(175, 60)
        Me.BtnECLReport.TabIndex = 2
        Me.BtnECLReport.Text = "ECL Report"
        '
        'BtnRAMPSCEL
        '
        Me.BtnRAMPSCEL.Appearance.Options.UseTextOptions = True
        Me.BtnRAMPSCEL.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BtnRAMPSCEL.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BtnRAMPSCEL.ImageOptions.Image = CType(resources.GetObject("BtnRAMPSCEL.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRAMPSCEL.Location = New System.Drawing.Point(121, 255)
        Me.BtnRAMPSCEL.Name = "BtnRAMPSCEL"
        Me.BtnRAMPSCEL.Size = New System.Drawing.Size(175, 60)
        Me.BtnRAMPSCEL.TabIndex = 1
        Me.BtnRAMPSCEL.Text = "RAM - PSCEL Import"
        '
        'BtnRAMGenerateCSVTemplate
        '
        Me.BtnRAMGenerateCSVTemplate.Appearance.Options.UseTextOptions = True
        Me.BtnRAMGenerateCSVTemplate.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BtnRAMGenerateCSVTemplate.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BtnRAMGenerateCSVTemplate.ImageOptions.Image = CType(resources.GetObject("BtnRAMGenerateCSVTemplate.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRAMGenerateCSVTemplate.Location = New System.Drawing.Point(121, 189)
        Me.BtnRAMGenerateCSVTemplate.Name = "BtnRAMGenerateCSVTemplate"
        Me.BtnRAMGenerateCSVTemplate.Size = New System.Drawing.Size(175, 60)
        Me.BtnRAMGenerateCSVTemplate.TabIndex = 0
        Me.BtnRAMGenerateCSVTemplate.Text = "RAM - Generate CSV Template"
        '
        'FormSPPIECLScreen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(798, 494)
        Me.Controls.Add(Me.GrpECL)
        Me.Controls.Add(Me.GrpSPPI)
        Me.Controls.Add(Me.PnTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Icon = CType(resources.GetObject("FormSPPIECLScreen.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FormSPPIECLScreen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SPPI | ECL Screen"
        CType(Me.PnTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnTop.ResumeLayout(False)
        Me.PnTop.PerformLayout()
        CType(Me.DtBizDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtBizDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpSPPI, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpSPPI.ResumeLayout(False)
        CType(Me.GrpECL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpECL.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PnTop As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnPathSetting As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnMapping As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DtBizDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LblBizDate As Label
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents GrpSPPI As DevExpress.XtraEditors.GroupControl
    Friend WithEvents BtnInSPPI As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GrpECL As DevExpress.XtraEditors.GroupControl
    Friend WithEvents BtnRAMGenerateCSVTemplate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnSPPIPassFailReport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnRAMPSCEL As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnECLReport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnECLStaging As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnImportStagingPolicy As DevExpress.XtraEditors.SimpleButton
End Class
