<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormBloombergAIM
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormBloombergAIM))
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.BtnInBndFeed = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnInEqtFeed = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnInMMFeed = New DevExpress.XtraEditors.SimpleButton()
        Me.LblEFMLastRunTime = New System.Windows.Forms.Label()
        Me.LblBndLastRun = New System.Windows.Forms.Label()
        Me.LblMMLastRunTime = New System.Windows.Forms.Label()
        Me.LblMMLastRun = New System.Windows.Forms.Label()
        Me.LblEFMLastRun = New System.Windows.Forms.Label()
        Me.GrpOutbound = New DevExpress.XtraEditors.GroupControl()
        Me.BtnOutEFM = New DevExpress.XtraEditors.SimpleButton()
        Me.LblBPAMLastRunTime = New System.Windows.Forms.Label()
        Me.LblBPAMLastRun = New System.Windows.Forms.Label()
        Me.BtnOutBPAM = New DevExpress.XtraEditors.SimpleButton()
        Me.LblNAVLastRunTime = New System.Windows.Forms.Label()
        Me.LblNAVLastRun = New System.Windows.Forms.Label()
        Me.BtnOutNAV = New DevExpress.XtraEditors.SimpleButton()
        Me.LblCICWLastRunTime = New System.Windows.Forms.Label()
        Me.LblCICWLastRun = New System.Windows.Forms.Label()
        Me.BtnOutCICW = New DevExpress.XtraEditors.SimpleButton()
        Me.PnTop = New DevExpress.XtraEditors.PanelControl()
        Me.BtnImportReport = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnPathSetting = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnMapStock = New DevExpress.XtraEditors.SimpleButton()
        Me.DtBizDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblBizDate = New System.Windows.Forms.Label()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.LblBndLastRunTime = New System.Windows.Forms.Label()
        Me.GrpInbound = New DevExpress.XtraEditors.GroupControl()
        Me.LblEqtLastRunTime = New System.Windows.Forms.Label()
        Me.LblEqtLastRun = New System.Windows.Forms.Label()
        Me.LblRRLastRunTime = New System.Windows.Forms.Label()
        Me.LblRRLastRun = New System.Windows.Forms.Label()
        Me.BtnInRRFeed = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpOutbound, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpOutbound.SuspendLayout()
        CType(Me.PnTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnTop.SuspendLayout()
        CType(Me.DtBizDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtBizDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpInbound, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpInbound.SuspendLayout()
        Me.SuspendLayout()
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = My.Resources.Resources.Bloomberg64
        Me.PicHeader.Location = New System.Drawing.Point(66, 33)
        Me.PicHeader.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Size = New System.Drawing.Size(75, 79)
        Me.PicHeader.TabIndex = 4
        '
        'BtnInBndFeed
        '
        Me.BtnInBndFeed.ImageOptions.Image = CType(resources.GetObject("BtnInBndFeed.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnInBndFeed.Location = New System.Drawing.Point(83, 166)
        Me.BtnInBndFeed.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BtnInBndFeed.Name = "BtnInBndFeed"
        Me.BtnInBndFeed.Size = New System.Drawing.Size(204, 74)
        Me.BtnInBndFeed.TabIndex = 1
        Me.BtnInBndFeed.Text = "BOND"
        '
        'BtnInEqtFeed
        '
        Me.BtnInEqtFeed.Appearance.Options.UseTextOptions = True
        Me.BtnInEqtFeed.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BtnInEqtFeed.ImageOptions.Image = CType(resources.GetObject("BtnInEqtFeed.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnInEqtFeed.Location = New System.Drawing.Point(83, 279)
        Me.BtnInEqtFeed.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BtnInEqtFeed.Name = "BtnInEqtFeed"
        Me.BtnInEqtFeed.Size = New System.Drawing.Size(204, 74)
        Me.BtnInEqtFeed.TabIndex = 2
        Me.BtnInEqtFeed.Text = "EQUITY | UNIT TRUST"
        '
        'BtnInMMFeed
        '
        Me.BtnInMMFeed.Appearance.Options.UseTextOptions = True
        Me.BtnInMMFeed.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BtnInMMFeed.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BtnInMMFeed.ImageOptions.Image = CType(resources.GetObject("BtnInMMFeed.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnInMMFeed.Location = New System.Drawing.Point(83, 53)
        Me.BtnInMMFeed.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BtnInMMFeed.Name = "BtnInMMFeed"
        Me.BtnInMMFeed.Size = New System.Drawing.Size(204, 74)
        Me.BtnInMMFeed.TabIndex = 0
        Me.BtnInMMFeed.Text = "MONEY MARKET"
        '
        'LblEFMLastRunTime
        '
        Me.LblEFMLastRunTime.AutoSize = True
        Me.LblEFMLastRunTime.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.LblEFMLastRunTime.Location = New System.Drawing.Point(314, 425)
        Me.LblEFMLastRunTime.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblEFMLastRunTime.Name = "LblEFMLastRunTime"
        Me.LblEFMLastRunTime.Size = New System.Drawing.Size(26, 17)
        Me.LblEFMLastRunTime.TabIndex = 17
        Me.LblEFMLastRunTime.Text = "Nil-"
        '
        'LblBndLastRun
        '
        Me.LblBndLastRun.AutoSize = True
        Me.LblBndLastRun.Location = New System.Drawing.Point(306, 172)
        Me.LblBndLastRun.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblBndLastRun.Name = "LblBndLastRun"
        Me.LblBndLastRun.Size = New System.Drawing.Size(58, 16)
        Me.LblBndLastRun.TabIndex = 6
        Me.LblBndLastRun.Text = "Last run:"
        '
        'LblMMLastRunTime
        '
        Me.LblMMLastRunTime.AutoSize = True
        Me.LblMMLastRunTime.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.LblMMLastRunTime.Location = New System.Drawing.Point(306, 81)
        Me.LblMMLastRunTime.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblMMLastRunTime.Name = "LblMMLastRunTime"
        Me.LblMMLastRunTime.Size = New System.Drawing.Size(26, 17)
        Me.LblMMLastRunTime.TabIndex = 5
        Me.LblMMLastRunTime.Text = "Nil-"
        '
        'LblMMLastRun
        '
        Me.LblMMLastRun.AutoSize = True
        Me.LblMMLastRun.Location = New System.Drawing.Point(306, 59)
        Me.LblMMLastRun.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblMMLastRun.Name = "LblMMLastRun"
        Me.LblMMLastRun.Size = New System.Drawing.Size(58, 16)
        Me.LblMMLastRun.TabIndex = 3
        Me.LblMMLastRun.Text = "Last run:"
        '
        'LblEFMLastRun
        '
        Me.LblEFMLastRun.AutoSize = True
        Me.LblEFMLastRun.Location = New System.Drawing.Point(314, 402)
        Me.LblEFMLastRun.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblEFMLastRun.Name = "LblEFMLastRun"
        Me.LblEFMLastRun.Size = New System.Drawing.Size(58, 16)
        Me.LblEFMLastRun.TabIndex = 16
        Me.LblEFMLastRun.Text = "Last run:"
        '
        'GrpOutbound
        '
        Me.GrpOutbound.Controls.Add(Me.LblEFMLastRunTime)
        Me.GrpOutbound.Controls.Add(Me.LblEFMLastRun)
        Me.GrpOutbound.Controls.Add(Me.BtnOutEFM)
        Me.GrpOutbound.Controls.Add(Me.LblBPAMLastRunTime)
        Me.GrpOutbound.Controls.Add(Me.LblBPAMLastRun)
        Me.GrpOutbound.Controls.Add(Me.BtnOutBPAM)
        Me.GrpOutbound.Controls.Add(Me.LblNAVLastRunTime)
        Me.GrpOutbound.Controls.Add(Me.LblNAVLastRun)
        Me.GrpOutbound.Controls.Add(Me.BtnOutNAV)
        Me.GrpOutbound.Controls.Add(Me.LblCICWLastRunTime)
        Me.GrpOutbound.Controls.Add(Me.LblCICWLastRun)
        Me.GrpOutbound.Controls.Add(Me.BtnOutCICW)
        Me.GrpOutbound.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpOutbound.Location = New System.Drawing.Point(525, 135)
        Me.GrpOutbound.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GrpOutbound.Name = "GrpOutbound"
        Me.GrpOutbound.Size = New System.Drawing.Size(565, 525)
        Me.GrpOutbound.TabIndex = 5
        Me.GrpOutbound.Text = "Outbound"
        '
        'BtnOutEFM
        '
        Me.BtnOutEFM.Appearance.Options.UseTextOptions = True
        Me.BtnOutEFM.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BtnOutEFM.ImageOptions.Image = CType(resources.GetObject("BtnOutEFM.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnOutEFM.Location = New System.Drawing.Point(91, 396)
        Me.BtnOutEFM.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BtnOutEFM.Name = "BtnOutEFM"
        Me.BtnOutEFM.Size = New System.Drawing.Size(204, 74)
        Me.BtnOutEFM.TabIndex = 6
        Me.BtnOutEFM.Text = "EFM TRADE"
        '
        'LblBPAMLastRunTime
        '
        Me.LblBPAMLastRunTime.AutoSize = True
        Me.LblBPAMLastRunTime.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.LblBPAMLastRunTime.Location = New System.Drawing.Point(314, 308)
        Me.LblBPAMLastRunTime.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblBPAMLastRunTime.Name = "LblBPAMLastRunTime"
        Me.LblBPAMLastRunTime.Size = New System.Drawing.Size(26, 17)
        Me.LblBPAMLastRunTime.TabIndex = 14
        Me.LblBPAMLastRunTime.Text = "Nil-"
        '
        'LblBPAMLastRun
        '
        Me.LblBPAMLastRun.AutoSize = True
        Me.LblBPAMLastRun.Location = New System.Drawing.Point(314, 286)
        Me.LblBPAMLastRun.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblBPAMLastRun.Name = "LblBPAMLastRun"
        Me.LblBPAMLastRun.Size = New System.Drawing.Size(58, 16)
        Me.LblBPAMLastRun.TabIndex = 13
        Me.LblBPAMLastRun.Text = "Last run:"
        '
        'BtnOutBPAM
        '
        Me.BtnOutBPAM.Appearance.Options.UseTextOptions = True
        Me.BtnOutBPAM.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BtnOutBPAM.ImageOptions.Image = CType(resources.GetObject("BtnOutBPAM.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnOutBPAM.Location = New System.Drawing.Point(91, 279)
        Me.BtnOutBPAM.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BtnOutBPAM.Name = "BtnOutBPAM"
        Me.BtnOutBPAM.Size = New System.Drawing.Size(204, 74)
        Me.BtnOutBPAM.TabIndex = 5
        Me.BtnOutBPAM.Text = "BPAM PRICE"
        '
        'LblNAVLastRunTime
        '
        Me.LblNAVLastRunTime.AutoSize = True
        Me.LblNAVLastRunTime.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.LblNAVLastRunTime.Location = New System.Drawing.Point(314, 194)
        Me.LblNAVLastRunTime.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblNAVLastRunTime.Name = "LblNAVLastRunTime"
        Me.LblNAVLastRunTime.Size = New System.Drawing.Size(26, 17)
        Me.LblNAVLastRunTime.TabIndex = 11
        Me.LblNAVLastRunTime.Text = "Nil-"
        '
        'LblNAVLastRun
        '
        Me.LblNAVLastRun.AutoSize = True
        Me.LblNAVLastRun.Location = New System.Drawing.Point(314, 172)
        Me.LblNAVLastRun.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblNAVLastRun.Name = "LblNAVLastRun"
        Me.LblNAVLastRun.Size = New System.Drawing.Size(58, 16)
        Me.LblNAVLastRun.TabIndex = 10
        Me.LblNAVLastRun.Text = "Last run:"
        '
        'BtnOutNAV
        '
        Me.BtnOutNAV.Appearance.Options.UseTextOptions = True
        Me.BtnOutNAV.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BtnOutNAV.ImageOptions.Image = CType(resources.GetObject("BtnOutNAV.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnOutNAV.Location = New System.Drawing.Point(91, 166)
        Me.BtnOutNAV.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BtnOutNAV.Name = "BtnOutNAV"
        Me.BtnOutNAV.Size = New System.Drawing.Size(204, 74)
        Me.BtnOutNAV.TabIndex = 4
        Me.BtnOutNAV.Text = "NAV ( T-1 )"
        '
        'LblCICWLastRunTime
        '
        Me.LblCICWLastRunTime.AutoSize = True
        Me.LblCICWLastRunTime.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.LblCICWLastRunTime.Location = New System.Drawing.Point(314, 81)
        Me.LblCICWLastRunTime.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblCICWLastRunTime.Name = "LblCICWLastRunTime"
        Me.LblCICWLastRunTime.Size = New System.Drawing.Size(26, 17)
        Me.LblCICWLastRunTime.TabIndex = 8
        Me.LblCICWLastRunTime.Text = "Nil-"
        '
        'LblCICWLastRun
        '
        Me.LblCICWLastRun.AutoSize = True
        Me.LblCICWLastRun.Location = New System.Drawing.Point(314, 59)
        Me.LblCICWLastRun.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblCICWLastRun.Name = "LblCICWLastRun"
        Me.LblCICWLastRun.Size = New System.Drawing.Size(58, 16)
        Me.LblCICWLastRun.TabIndex = 7
        Me.LblCICWLastRun.Text = "Last run:"
        '
        'BtnOutCICW
        '
        Me.BtnOutCICW.Appearance.Options.UseTextOptions = True
        Me.BtnOutCICW.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BtnOutCICW.ImageOptions.Image = CType(resources.GetObject("BtnOutCICW.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnOutCICW.Location = New System.Drawing.Point(91, 53)
        Me.BtnOutCICW.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BtnOutCICW.Name = "BtnOutCICW"
        Me.BtnOutCICW.Size = New System.Drawing.Size(204, 74)
        Me.BtnOutCICW.TabIndex = 3
        Me.BtnOutCICW.Text = "CAPITAL INJECTION / WITHDRAWAL"
        '
        'PnTop
        '
        Me.PnTop.Controls.Add(Me.BtnImportReport)
        Me.PnTop.Controls.Add(Me.BtnPathSetting)
        Me.PnTop.Controls.Add(Me.BtnMapStock)
        Me.PnTop.Controls.Add(Me.DtBizDate)
        Me.PnTop.Controls.Add(Me.LblBizDate)
        Me.PnTop.Controls.Add(Me.LblTitle)
        Me.PnTop.Controls.Add(Me.PicHeader)
        Me.PnTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnTop.Location = New System.Drawing.Point(0, 0)
        Me.PnTop.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PnTop.Name = "PnTop"
        Me.PnTop.Size = New System.Drawing.Size(1090, 135)
        Me.PnTop.TabIndex = 3
        '
        'BtnImportReport
        '
        Me.BtnImportReport.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnImportReport.ImageOptions.Image = CType(resources.GetObject("BtnImportReport.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnImportReport.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnImportReport.Location = New System.Drawing.Point(988, 25)
        Me.BtnImportReport.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BtnImportReport.Name = "BtnImportReport"
        Me.BtnImportReport.Size = New System.Drawing.Size(88, 81)
        Me.BtnImportReport.TabIndex = 9
        Me.BtnImportReport.Text = "Report"
        '
        'BtnPathSetting
        '
        Me.BtnPathSetting.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnPathSetting.ImageOptions.Image = CType(resources.GetObject("BtnPathSetting.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnPathSetting.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnPathSetting.Location = New System.Drawing.Point(799, 25)
        Me.BtnPathSetting.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BtnPathSetting.Name = "BtnPathSetting"
        Me.BtnPathSetting.Size = New System.Drawing.Size(88, 81)
        Me.BtnPathSetting.TabIndex = 7
        Me.BtnPathSetting.Text = "Settings"
        '
        'BtnMapStock
        '
        Me.BtnMapStock.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnMapStock.ImageOptions.Image = CType(resources.GetObject("BtnMapStock.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnMapStock.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnMapStock.Location = New System.Drawing.Point(894, 25)
        Me.BtnMapStock.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BtnMapStock.Name = "BtnMapStock"
        Me.BtnMapStock.Size = New System.Drawing.Size(88, 81)
        Me.BtnMapStock.TabIndex = 8
        Me.BtnMapStock.Text = "Map Stock"
        '
        'DtBizDate
        '
        Me.DtBizDate.EditValue = Nothing
        Me.DtBizDate.Location = New System.Drawing.Point(288, 75)
        Me.DtBizDate.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DtBizDate.Name = "DtBizDate"
        Me.DtBizDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DtBizDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DtBizDate.Size = New System.Drawing.Size(175, 22)
        Me.DtBizDate.TabIndex = 8
        '
        'LblBizDate
        '
        Me.LblBizDate.AutoSize = True
        Me.LblBizDate.Location = New System.Drawing.Point(172, 79)
        Me.LblBizDate.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblBizDate.Name = "LblBizDate"
        Me.LblBizDate.Size = New System.Drawing.Size(91, 16)
        Me.LblBizDate.TabIndex = 6
        Me.LblBizDate.Text = "Business Date:"
        '
        'LblTitle
        '
        Me.LblTitle.Appearance.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.LblTitle.Appearance.Options.UseFont = True
        Me.LblTitle.Location = New System.Drawing.Point(175, 32)
        Me.LblTitle.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(330, 28)
        Me.LblTitle.TabIndex = 5
        Me.LblTitle.Text = "Integration: Bloomberg AIM"
        '
        'LblBndLastRunTime
        '
        Me.LblBndLastRunTime.AutoSize = True
        Me.LblBndLastRunTime.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.LblBndLastRunTime.Location = New System.Drawing.Point(306, 194)
        Me.LblBndLastRunTime.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblBndLastRunTime.Name = "LblBndLastRunTime"
        Me.LblBndLastRunTime.Size = New System.Drawing.Size(26, 17)
        Me.LblBndLastRunTime.TabIndex = 7
        Me.LblBndLastRunTime.Text = "Nil-"
        '
        'GrpInbound
        '
        Me.GrpInbound.Controls.Add(Me.LblRRLastRunTime)
        Me.GrpInbound.Controls.Add(Me.LblRRLastRun)
        Me.GrpInbound.Controls.Add(Me.BtnInRRFeed)
        Me.GrpInbound.Controls.Add(Me.LblEqtLastRunTime)
        Me.GrpInbound.Controls.Add(Me.LblEqtLastRun)
        Me.GrpInbound.Controls.Add(Me.LblBndLastRunTime)
        Me.GrpInbound.Controls.Add(Me.LblBndLastRun)
        Me.GrpInbound.Controls.Add(Me.LblMMLastRunTime)
        Me.GrpInbound.Controls.Add(Me.LblMMLastRun)
        Me.GrpInbound.Controls.Add(Me.BtnInBndFeed)
        Me.GrpInbound.Controls.Add(Me.BtnInEqtFeed)
        Me.GrpInbound.Controls.Add(Me.BtnInMMFeed)
        Me.GrpInbound.Dock = System.Windows.Forms.DockStyle.Left
        Me.GrpInbound.Location = New System.Drawing.Point(0, 135)
        Me.GrpInbound.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GrpInbound.Name = "GrpInbound"
        Me.GrpInbound.Size = New System.Drawing.Size(525, 525)
        Me.GrpInbound.TabIndex = 4
        Me.GrpInbound.Text = "Inbound"
        '
        'LblEqtLastRunTime
        '
        Me.LblEqtLastRunTime.AutoSize = True
        Me.LblEqtLastRunTime.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.LblEqtLastRunTime.Location = New System.Drawing.Point(306, 308)
        Me.LblEqtLastRunTime.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblEqtLastRunTime.Name = "LblEqtLastRunTime"
        Me.LblEqtLastRunTime.Size = New System.Drawing.Size(26, 17)
        Me.LblEqtLastRunTime.TabIndex = 9
        Me.LblEqtLastRunTime.Text = "Nil-"
        '
        'LblEqtLastRun
        '
        Me.LblEqtLastRun.AutoSize = True
        Me.LblEqtLastRun.Location = New System.Drawing.Point(306, 286)
        Me.LblEqtLastRun.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblEqtLastRun.Name = "LblEqtLastRun"
        Me.LblEqtLastRun.Size = New System.Drawing.Size(58, 16)
        Me.LblEqtLastRun.TabIndex = 8
        Me.LblEqtLastRun.Text = "Last run:"
        '
        'LblRRLastRunTime
        '
        Me.LblRRLastRunTime.AutoSize = True
        Me.LblRRLastRunTime.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.LblRRLastRunTime.Location = New System.Drawing.Point(306, 424)
        Me.LblRRLastRunTime.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblRRLastRunTime.Name = "LblRRLastRunTime"
        Me.LblRRLastRunTime.Size = New System.Drawing.Size(26, 17)
        Me.LblRRLastRunTime.TabIndex = 12
        Me.LblRRLastRunTime.Text = "Nil-"
        '
        'LblRRLastRun
        '
        Me.LblRRLastRun.AutoSize = True
        Me.LblRRLastRun.Location = New System.Drawing.Point(306, 402)
        Me.LblRRLastRun.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblRRLastRun.Name = "LblRRLastRun"
        Me.LblRRLastRun.Size = New System.Drawing.Size(58, 16)
        Me.LblRRLastRun.TabIndex = 11
        Me.LblRRLastRun.Text = "Last run:"
        '
        'BtnInRRFeed
        '
        Me.BtnInRRFeed.Appearance.Options.UseTextOptions = True
        Me.BtnInRRFeed.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BtnInRRFeed.ImageOptions.Image = CType(resources.GetObject("SimpleButton1.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnInRRFeed.Location = New System.Drawing.Point(83, 396)
        Me.BtnInRRFeed.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnInRRFeed.Name = "BtnInRRFeed"
        Me.BtnInRRFeed.Size = New System.Drawing.Size(204, 74)
        Me.BtnInRRFeed.TabIndex = 10
        Me.BtnInRRFeed.Text = "REVERSE REPO"
        '
        'FormBloombergAIM
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1090, 660)
        Me.Controls.Add(Me.GrpOutbound)
        Me.Controls.Add(Me.GrpInbound)
        Me.Controls.Add(Me.PnTop)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Icon = CType(resources.GetObject("FormBloombergAIM.IconOptions.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MaximizeBox = False
        Me.Name = "FormBloombergAIM"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Integration: Bloomberg AIM"
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpOutbound, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpOutbound.ResumeLayout(False)
        Me.GrpOutbound.PerformLayout()
        CType(Me.PnTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnTop.ResumeLayout(False)
        Me.PnTop.PerformLayout()
        CType(Me.DtBizDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtBizDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpInbound, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpInbound.ResumeLayout(False)
        Me.GrpInbound.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents BtnInBndFeed As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnInEqtFeed As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnInMMFeed As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LblEFMLastRunTime As Label
    Friend WithEvents LblBndLastRun As Label
    Friend WithEvents LblMMLastRunTime As Label
    Friend WithEvents LblMMLastRun As Label
    Friend WithEvents LblEFMLastRun As Label
    Friend WithEvents GrpOutbound As DevExpress.XtraEditors.GroupControl
    Friend WithEvents BtnOutEFM As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LblBPAMLastRunTime As Label
    Friend WithEvents LblBPAMLastRun As Label
    Friend WithEvents BtnOutBPAM As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LblNAVLastRunTime As Label
    Friend WithEvents LblNAVLastRun As Label
    Friend WithEvents BtnOutNAV As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LblCICWLastRunTime As Label
    Friend WithEvents LblCICWLastRun As Label
    Friend WithEvents BtnOutCICW As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PnTop As DevExpress.XtraEditors.PanelControl
    Friend WithEvents DtBizDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LblBizDate As Label
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblBndLastRunTime As Label
    Friend WithEvents GrpInbound As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LblEqtLastRunTime As Label
    Friend WithEvents LblEqtLastRun As Label
    Friend WithEvents BtnMapStock As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnPathSetting As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnImportReport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LblRRLastRunTime As Label
    Friend WithEvents LblRRLastRun As Label
    Friend WithEvents BtnInRRFeed As DevExpress.XtraEditors.SimpleButton
End Class
