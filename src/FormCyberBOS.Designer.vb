<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormCyberBOS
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormCyberBOS))
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.BtnInCA = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnInTrade = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnInClient = New DevExpress.XtraEditors.SimpleButton()
        Me.LblCALastRun = New System.Windows.Forms.Label()
        Me.LblClientLastRunTime = New System.Windows.Forms.Label()
        Me.LblClientLastRun = New System.Windows.Forms.Label()
        Me.GrpOutbound = New DevExpress.XtraEditors.GroupControl()
        Me.LblSMLastRunTime = New System.Windows.Forms.Label()
        Me.LblSMLastRun = New System.Windows.Forms.Label()
        Me.BtnOutSM = New DevExpress.XtraEditors.SimpleButton()
        Me.LblDRCRLastRunTime = New System.Windows.Forms.Label()
        Me.LblDRCRLastRun = New System.Windows.Forms.Label()
        Me.BtnOutDRCR = New DevExpress.XtraEditors.SimpleButton()
        Me.PnTop = New DevExpress.XtraEditors.PanelControl()
        Me.CmbCycle = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.BtnPathSetting = New DevExpress.XtraEditors.SimpleButton()
        Me.LblCycle = New System.Windows.Forms.Label()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.LblCALastRunTime = New System.Windows.Forms.Label()
        Me.GrpInbound = New DevExpress.XtraEditors.GroupControl()
        Me.LblPositionLastRunTime = New System.Windows.Forms.Label()
        Me.LblPositionLastRun = New System.Windows.Forms.Label()
        Me.BtnInPosition = New DevExpress.XtraEditors.SimpleButton()
        Me.LblTransactionLastRunTime = New System.Windows.Forms.Label()
        Me.LblTransactionLastRun = New System.Windows.Forms.Label()
        Me.DtBizDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblBizDate = New DevExpress.XtraEditors.LabelControl()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpOutbound, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpOutbound.SuspendLayout()
        CType(Me.PnTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnTop.SuspendLayout()
        CType(Me.CmbCycle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpInbound, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpInbound.SuspendLayout()
        CType(Me.DtBizDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtBizDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = CType(resources.GetObject("PicHeader.EditValue"), Object)
        Me.PicHeader.Location = New System.Drawing.Point(57, 27)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Size = New System.Drawing.Size(64, 64)
        Me.PicHeader.TabIndex = 4
        '
        'BtnInCA
        '
        Me.BtnInCA.Enabled = False
        Me.BtnInCA.ImageOptions.Image = CType(resources.GetObject("BtnInCA.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnInCA.Location = New System.Drawing.Point(80, 190)
        Me.BtnInCA.Name = "BtnInCA"
        Me.BtnInCA.Size = New System.Drawing.Size(175, 60)
        Me.BtnInCA.TabIndex = 1
        Me.BtnInCA.Text = "CORPORATE ACTION"
        '
        'BtnInTrade
        '
        Me.BtnInTrade.Appearance.Options.UseTextOptions = True
        Me.BtnInTrade.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BtnInTrade.Enabled = False
        Me.BtnInTrade.ImageOptions.Image = CType(resources.GetObject("BtnInTrade.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnInTrade.Location = New System.Drawing.Point(325, 190)
        Me.BtnInTrade.Name = "BtnInTrade"
        Me.BtnInTrade.Size = New System.Drawing.Size(175, 60)
        Me.BtnInTrade.TabIndex = 2
        Me.BtnInTrade.Text = "TRANSACTION"
        '
        'BtnInClient
        '
        Me.BtnInClient.Appearance.Options.UseTextOptions = True
        Me.BtnInClient.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BtnInClient.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BtnInClient.Enabled = False
        Me.BtnInClient.ImageOptions.Image = CType(resources.GetObject("BtnInClient.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnInClient.Location = New System.Drawing.Point(80, 75)
        Me.BtnInClient.Name = "BtnInClient"
        Me.BtnInClient.Size = New System.Drawing.Size(175, 60)
        Me.BtnInClient.TabIndex = 0
        Me.BtnInClient.Text = "CLIENT STATIC"
        '
        'LblCALastRun
        '
        Me.LblCALastRun.AutoSize = True
        Me.LblCALastRun.Location = New System.Drawing.Point(91, 253)
        Me.LblCALastRun.Name = "LblCALastRun"
        Me.LblCALastRun.Size = New System.Drawing.Size(50, 13)
        Me.LblCALastRun.TabIndex = 6
        Me.LblCALastRun.Text = "Last run:"
        Me.LblCALastRun.Visible = False
        '
        'LblClientLastRunTime
        '
        Me.LblClientLastRunTime.AutoSize = True
        Me.LblClientLastRunTime.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.LblClientLastRunTime.Location = New System.Drawing.Point(91, 156)
        Me.LblClientLastRunTime.Name = "LblClientLastRunTime"
        Me.LblClientLastRunTime.Size = New System.Drawing.Size(22, 13)
        Me.LblClientLastRunTime.TabIndex = 5
        Me.LblClientLastRunTime.Text = "Nil-"
        Me.LblClientLastRunTime.Visible = False
        '
        'LblClientLastRun
        '
        Me.LblClientLastRun.AutoSize = True
        Me.LblClientLastRun.Location = New System.Drawing.Point(91, 138)
        Me.LblClientLastRun.Name = "LblClientLastRun"
        Me.LblClientLastRun.Size = New System.Drawing.Size(50, 13)
        Me.LblClientLastRun.TabIndex = 3
        Me.LblClientLastRun.Text = "Last run:"
        Me.LblClientLastRun.Visible = False
        '
        'GrpOutbound
        '
        Me.GrpOutbound.Controls.Add(Me.LblSMLastRunTime)
        Me.GrpOutbound.Controls.Add(Me.LblSMLastRun)
        Me.GrpOutbound.Controls.Add(Me.BtnOutSM)
        Me.GrpOutbound.Controls.Add(Me.LblDRCRLastRunTime)
        Me.GrpOutbound.Controls.Add(Me.LblDRCRLastRun)
        Me.GrpOutbound.Controls.Add(Me.BtnOutDRCR)
        Me.GrpOutbound.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpOutbound.Location = New System.Drawing.Point(582, 125)
        Me.GrpOutbound.Name = "GrpOutbound"
        Me.GrpOutbound.Size = New System.Drawing.Size(357, 383)
        Me.GrpOutbound.TabIndex = 5
        Me.GrpOutbound.Text = "Outbound"
        '
        'LblSMLastRunTime
        '
        Me.LblSMLastRunTime.AutoSize = True
        Me.LblSMLastRunTime.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.LblSMLastRunTime.Location = New System.Drawing.Point(100, 271)
        Me.LblSMLastRunTime.Name = "LblSMLastRunTime"
        Me.LblSMLastRunTime.Size = New System.Drawing.Size(22, 13)
        Me.LblSMLastRunTime.TabIndex = 11
        Me.LblSMLastRunTime.Text = "Nil-"
        Me.LblSMLastRunTime.Visible = False
        '
        'LblSMLastRun
        '
        Me.LblSMLastRun.AutoSize = True
        Me.LblSMLastRun.Location = New System.Drawing.Point(100, 253)
        Me.LblSMLastRun.Name = "LblSMLastRun"
        Me.LblSMLastRun.Size = New System.Drawing.Size(50, 13)
        Me.LblSMLastRun.TabIndex = 10
        Me.LblSMLastRun.Text = "Last run:"
        Me.LblSMLastRun.Visible = False
        '
        'BtnOutSM
        '
        Me.BtnOutSM.Appearance.Options.UseTextOptions = True
        Me.BtnOutSM.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BtnOutSM.Enabled = False
        Me.BtnOutSM.ImageOptions.Image = CType(resources.GetObject("BtnOutSM.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnOutSM.Location = New System.Drawing.Point(93, 190)
        Me.BtnOutSM.Name = "BtnOutSM"
        Me.BtnOutSM.Size = New System.Drawing.Size(175, 60)
        Me.BtnOutSM.TabIndex = 4
        Me.BtnOutSM.Text = "SHARE MOVEMENT"
        '
        'LblDRCRLastRunTime
        '
        Me.LblDRCRLastRunTime.AutoSize = True
        Me.LblDRCRLastRunTime.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.LblDRCRLastRunTime.Location = New System.Drawing.Point(100, 156)
        Me.LblDRCRLastRunTime.Name = "LblDRCRLastRunTime"
        Me.LblDRCRLastRunTime.Size = New System.Drawing.Size(22, 13)
        Me.LblDRCRLastRunTime.TabIndex = 8
        Me.LblDRCRLastRunTime.Text = "Nil-"
        Me.LblDRCRLastRunTime.Visible = False
        '
        'LblDRCRLastRun
        '
        Me.LblDRCRLastRun.AutoSize = True
        Me.LblDRCRLastRun.Location = New System.Drawing.Point(100, 138)
        Me.LblDRCRLastRun.Name = "LblDRCRLastRun"
        Me.LblDRCRLastRun.Size = New System.Drawing.Size(50, 13)
        Me.LblDRCRLastRun.TabIndex = 7
        Me.LblDRCRLastRun.Text = "Last run:"
        Me.LblDRCRLastRun.Visible = False
        '
        'BtnOutDRCR
        '
        Me.BtnOutDRCR.Appearance.Options.UseTextOptions = True
        Me.BtnOutDRCR.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BtnOutDRCR.ImageOptions.Image = CType(resources.GetObject("BtnOutDRCR.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnOutDRCR.Location = New System.Drawing.Point(93, 75)
        Me.BtnOutDRCR.Name = "BtnOutDRCR"
        Me.BtnOutDRCR.Size = New System.Drawing.Size(175, 60)
        Me.BtnOutDRCR.TabIndex = 3
        Me.BtnOutDRCR.Text = "DEBIT | CREDIT NOTE"
        '
        'PnTop
        '
        Me.PnTop.Controls.Add(Me.DtBizDate)
        Me.PnTop.Controls.Add(Me.LblBizDate)
        Me.PnTop.Controls.Add(Me.CmbCycle)
        Me.PnTop.Controls.Add(Me.BtnPathSetting)
        Me.PnTop.Controls.Add(Me.LblCycle)
        Me.PnTop.Controls.Add(Me.LblTitle)
        Me.PnTop.Controls.Add(Me.PicHeader)
        Me.PnTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnTop.Location = New System.Drawing.Point(0, 0)
        Me.PnTop.Name = "PnTop"
        Me.PnTop.Size = New System.Drawing.Size(939, 125)
        Me.PnTop.TabIndex = 3
        '
        'CmbCycle
        '
        Me.CmbCycle.Enabled = False
        Me.CmbCycle.Location = New System.Drawing.Point(260, 61)
        Me.CmbCycle.Name = "CmbCycle"
        Me.CmbCycle.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbCycle.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCycle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbCycle.Properties.Items.AddRange(New Object() {"Local", "Foreign"})
        Me.CmbCycle.Size = New System.Drawing.Size(150, 20)
        Me.CmbCycle.TabIndex = 0
        '
        'BtnPathSetting
        '
        Me.BtnPathSetting.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnPathSetting.ImageOptions.Image = CType(resources.GetObject("BtnPathSetting.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnPathSetting.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnPathSetting.Location = New System.Drawing.Point(852, 38)
        Me.BtnPathSetting.Name = "BtnPathSetting"
        Me.BtnPathSetting.Size = New System.Drawing.Size(75, 66)
        Me.BtnPathSetting.TabIndex = 7
        Me.BtnPathSetting.Text = "Settings"
        '
        'LblCycle
        '
        Me.LblCycle.AutoSize = True
        Me.LblCycle.Location = New System.Drawing.Point(147, 64)
        Me.LblCycle.Name = "LblCycle"
        Me.LblCycle.Size = New System.Drawing.Size(37, 13)
        Me.LblCycle.TabIndex = 6
        Me.LblCycle.Text = "Cycle:"
        '
        'LblTitle
        '
        Me.LblTitle.Appearance.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.LblTitle.Appearance.Options.UseFont = True
        Me.LblTitle.Location = New System.Drawing.Point(150, 26)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(217, 23)
        Me.LblTitle.TabIndex = 5
        Me.LblTitle.Text = "Integration: CyberBOS"
        '
        'LblCALastRunTime
        '
        Me.LblCALastRunTime.AutoSize = True
        Me.LblCALastRunTime.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.LblCALastRunTime.Location = New System.Drawing.Point(91, 271)
        Me.LblCALastRunTime.Name = "LblCALastRunTime"
        Me.LblCALastRunTime.Size = New System.Drawing.Size(22, 13)
        Me.LblCALastRunTime.TabIndex = 7
        Me.LblCALastRunTime.Text = "Nil-"
        Me.LblCALastRunTime.Visible = False
        '
        'GrpInbound
        '
        Me.GrpInbound.Controls.Add(Me.LblPositionLastRunTime)
        Me.GrpInbound.Controls.Add(Me.LblPositionLastRun)
        Me.GrpInbound.Controls.Add(Me.BtnInPosition)
        Me.GrpInbound.Controls.Add(Me.LblTransactionLastRunTime)
        Me.GrpInbound.Controls.Add(Me.LblTransactionLastRun)
        Me.GrpInbound.Controls.Add(Me.LblCALastRunTime)
        Me.GrpInbound.Controls.Add(Me.LblCALastRun)
        Me.GrpInbound.Controls.Add(Me.LblClientLastRunTime)
        Me.GrpInbound.Controls.Add(Me.LblClientLastRun)
        Me.GrpInbound.Controls.Add(Me.BtnInCA)
        Me.GrpInbound.Controls.Add(Me.BtnInTrade)
        Me.GrpInbound.Controls.Add(Me.BtnInClient)
        Me.GrpInbound.Dock = System.Windows.Forms.DockStyle.Left
        Me.GrpInbound.Location = New System.Drawing.Point(0, 125)
        Me.GrpInbound.Name = "GrpInbound"
        Me.GrpInbound.Size = New System.Drawing.Size(582, 383)
        Me.GrpInbound.TabIndex = 4
        Me.GrpInbound.Text = "Inbound"
        '
        'LblPositionLastRunTime
        '
        Me.LblPositionLastRunTime.AutoSize = True
        Me.LblPositionLastRunTime.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.LblPositionLastRunTime.Location = New System.Drawing.Point(336, 156)
        Me.LblPositionLastRunTime.Name = "LblPositionLastRunTime"
        Me.LblPositionLastRunTime.Size = New System.Drawing.Size(22, 13)
        Me.LblPositionLastRunTime.TabIndex = 14
        Me.LblPositionLastRunTime.Text = "Nil-"
        Me.LblPositionLastRunTime.Visible = False
        '
        'LblPositionLastRun
        '
        Me.LblPositionLastRun.AutoSize = True
        Me.LblPositionLastRun.Location = New System.Drawing.Point(336, 138)
        Me.LblPositionLastRun.Name = "LblPositionLastRun"
        Me.LblPositionLastRun.Size = New System.Drawing.Size(50, 13)
        Me.LblPositionLastRun.TabIndex = 13
        Me.LblPositionLastRun.Text = "Last run:"
        Me.LblPositionLastRun.Visible = False
        '
        'BtnInPosition
        '
        Me.BtnInPosition.Appearance.Options.UseTextOptions = True
        Me.BtnInPosition.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BtnInPosition.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BtnInPosition.Enabled = False
        Me.BtnInPosition.ImageOptions.Image = CType(resources.GetObject("BtnInPosition.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnInPosition.Location = New System.Drawing.Point(325, 75)
        Me.BtnInPosition.Name = "BtnInPosition"
        Me.BtnInPosition.Size = New System.Drawing.Size(175, 60)
        Me.BtnInPosition.TabIndex = 10
        Me.BtnInPosition.Text = "HOLDING POSITION"
        '
        'LblTransactionLastRunTime
        '
        Me.LblTransactionLastRunTime.AutoSize = True
        Me.LblTransactionLastRunTime.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.LblTransactionLastRunTime.Location = New System.Drawing.Point(336, 271)
        Me.LblTransactionLastRunTime.Name = "LblTransactionLastRunTime"
        Me.LblTransactionLastRunTime.Size = New System.Drawing.Size(22, 13)
        Me.LblTransactionLastRunTime.TabIndex = 9
        Me.LblTransactionLastRunTime.Text = "Nil-"
        Me.LblTransactionLastRunTime.Visible = False
        '
        'LblTransactionLastRun
        '
        Me.LblTransactionLastRun.AutoSize = True
        Me.LblTransactionLastRun.Location = New System.Drawing.Point(336, 254)
        Me.LblTransactionLastRun.Name = "LblTransactionLastRun"
        Me.LblTransactionLastRun.Size = New System.Drawing.Size(50, 13)
        Me.LblTransactionLastRun.TabIndex = 8
        Me.LblTransactionLastRun.Text = "Last run:"
        Me.LblTransactionLastRun.Visible = False
        '
        'DtBizDate
        '
        Me.DtBizDate.EditValue = Nothing
        Me.DtBizDate.Location = New System.Drawing.Point(260, 84)
        Me.DtBizDate.Name = "DtBizDate"
        Me.DtBizDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.DtBizDate.Properties.Appearance.Options.UseBackColor = True
        Me.DtBizDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DtBizDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DtBizDate.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.DtBizDate.Size = New System.Drawing.Size(150, 20)
        Me.DtBizDate.TabIndex = 1
        '
        'LblBizDate
        '
        Me.LblBizDate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.LblBizDate.Location = New System.Drawing.Point(150, 87)
        Me.LblBizDate.Name = "LblBizDate"
        Me.LblBizDate.Size = New System.Drawing.Size(71, 13)
        Me.LblBizDate.TabIndex = 19
        Me.LblBizDate.Text = "Business Date:"
        '
        'FormCyberBOS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(939, 508)
        Me.Controls.Add(Me.GrpOutbound)
        Me.Controls.Add(Me.GrpInbound)
        Me.Controls.Add(Me.PnTop)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Glow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Icon = CType(resources.GetObject("FormCyberBOS.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FormCyberBOS"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Integration: CyberBOS"
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpOutbound, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpOutbound.ResumeLayout(False)
        Me.GrpOutbound.PerformLayout()
        CType(Me.PnTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnTop.ResumeLayout(False)
        Me.PnTop.PerformLayout()
        CType(Me.CmbCycle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpInbound, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpInbound.ResumeLayout(False)
        Me.GrpInbound.PerformLayout()
        CType(Me.DtBizDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtBizDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents BtnInCA As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnInTrade As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnInClient As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LblCALastRun As System.Windows.Forms.Label
    Friend WithEvents LblClientLastRunTime As System.Windows.Forms.Label
    Friend WithEvents LblClientLastRun As System.Windows.Forms.Label
    Friend WithEvents GrpOutbound As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LblSMLastRunTime As System.Windows.Forms.Label
    Friend WithEvents LblSMLastRun As System.Windows.Forms.Label
    Friend WithEvents BtnOutSM As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LblDRCRLastRunTime As System.Windows.Forms.Label
    Friend WithEvents LblDRCRLastRun As System.Windows.Forms.Label
    Friend WithEvents BtnOutDRCR As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PnTop As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblCycle As System.Windows.Forms.Label
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblCALastRunTime As System.Windows.Forms.Label
    Friend WithEvents GrpInbound As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LblTransactionLastRunTime As System.Windows.Forms.Label
    Friend WithEvents LblTransactionLastRun As System.Windows.Forms.Label
    Friend WithEvents BtnPathSetting As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmbCycle As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LblPositionLastRunTime As System.Windows.Forms.Label
    Friend WithEvents LblPositionLastRun As System.Windows.Forms.Label
    Friend WithEvents BtnInPosition As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DtBizDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LblBizDate As DevExpress.XtraEditors.LabelControl
End Class
