<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormBloombergAIM_FENNODEX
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormBloombergAIM_FENNODEX))
        Me.GrpInbound = New DevExpress.XtraEditors.GroupControl()
        Me.LblMMException = New System.Windows.Forms.Label()
        Me.BtnIn = New DevExpress.XtraEditors.SimpleButton()
        Me.LblBizDate = New System.Windows.Forms.Label()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.BtnPathSetting = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnMapStock = New DevExpress.XtraEditors.SimpleButton()
        Me.DtBizDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblBPAMLastRunTime = New System.Windows.Forms.Label()
        Me.LblBPAMLastRun = New System.Windows.Forms.Label()
        Me.BtnOutTSCF = New DevExpress.XtraEditors.SimpleButton()
        Me.LblNAVLastRunTime = New System.Windows.Forms.Label()
        Me.LblNAVLastRun = New System.Windows.Forms.Label()
        Me.BtnOutNAV = New DevExpress.XtraEditors.SimpleButton()
        Me.LblCALastRunTime = New System.Windows.Forms.Label()
        Me.LblCALastRun = New System.Windows.Forms.Label()
        Me.BtnOutCAUnit = New DevExpress.XtraEditors.SimpleButton()
        Me.GrpOutbound = New DevExpress.XtraEditors.GroupControl()
        Me.BtnNewSecFiltering = New DevExpress.XtraEditors.SimpleButton()
        Me.LblCAVCLastRunTime = New System.Windows.Forms.Label()
        Me.LblCAVCLastRun = New System.Windows.Forms.Label()
        Me.BtnCAVC = New DevExpress.XtraEditors.SimpleButton()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.PnTop = New DevExpress.XtraEditors.PanelControl()
        Me.BtnMapFund = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.GrpInbound, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpInbound.SuspendLayout()
        CType(Me.DtBizDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtBizDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpOutbound, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpOutbound.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnTop.SuspendLayout()
        Me.SuspendLayout()
        '
        'GrpInbound
        '
        Me.GrpInbound.Controls.Add(Me.LblMMException)
        Me.GrpInbound.Controls.Add(Me.BtnIn)
        Me.GrpInbound.Dock = System.Windows.Forms.DockStyle.Left
        Me.GrpInbound.Location = New System.Drawing.Point(0, 110)
        Me.GrpInbound.Name = "GrpInbound"
        Me.GrpInbound.Size = New System.Drawing.Size(365, 458)
        Me.GrpInbound.TabIndex = 7
        Me.GrpInbound.Text = "Inbound"
        '
        'LblMMException
        '
        Me.LblMMException.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Underline)
        Me.LblMMException.ForeColor = System.Drawing.Color.RoyalBlue
        Me.LblMMException.Location = New System.Drawing.Point(27, 133)
        Me.LblMMException.Name = "LblMMException"
        Me.LblMMException.Size = New System.Drawing.Size(309, 27)
        Me.LblMMException.TabIndex = 3
        Me.LblMMException.Text = "No of Exception: 100 Transaction(s)"
        Me.LblMMException.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnIn
        '
        Me.BtnIn.Appearance.Options.UseTextOptions = True
        Me.BtnIn.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BtnIn.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.BtnIn.ImageOptions.Image = CType(resources.GetObject("BtnIn.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnIn.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.BtnIn.ImageOptions.ImageToTextIndent = 10
        Me.BtnIn.Location = New System.Drawing.Point(94, 70)
        Me.BtnIn.Name = "BtnIn"
        Me.BtnIn.Size = New System.Drawing.Size(175, 60)
        Me.BtnIn.TabIndex = 1
        Me.BtnIn.Text = "Import All Trade"
        '
        'LblBizDate
        '
        Me.LblBizDate.AutoSize = True
        Me.LblBizDate.Location = New System.Drawing.Point(147, 64)
        Me.LblBizDate.Name = "LblBizDate"
        Me.LblBizDate.Size = New System.Drawing.Size(78, 13)
        Me.LblBizDate.TabIndex = 6
        Me.LblBizDate.Text = "Business Date:"
        '
        'LblTitle
        '
        Me.LblTitle.Appearance.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.LblTitle.Appearance.Options.UseFont = True
        Me.LblTitle.Location = New System.Drawing.Point(150, 26)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(271, 23)
        Me.LblTitle.TabIndex = 5
        Me.LblTitle.Text = "Integration: Bloomberg AIM"
        '
        'BtnPathSetting
        '
        Me.BtnPathSetting.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnPathSetting.ImageOptions.Image = CType(resources.GetObject("BtnPathSetting.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnPathSetting.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnPathSetting.Location = New System.Drawing.Point(688, 25)
        Me.BtnPathSetting.Name = "BtnPathSetting"
        Me.BtnPathSetting.Size = New System.Drawing.Size(75, 66)
        Me.BtnPathSetting.TabIndex = 10
        Me.BtnPathSetting.Text = "Settings"
        '
        'BtnMapStock
        '
        Me.BtnMapStock.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnMapStock.ImageOptions.Image = CType(resources.GetObject("BtnMapStock.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnMapStock.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnMapStock.Location = New System.Drawing.Point(769, 25)
        Me.BtnMapStock.Name = "BtnMapStock"
        Me.BtnMapStock.Size = New System.Drawing.Size(75, 66)
        Me.BtnMapStock.TabIndex = 11
        Me.BtnMapStock.Text = "Map Stock"
        '
        'DtBizDate
        '
        Me.DtBizDate.EditValue = Nothing
        Me.DtBizDate.Location = New System.Drawing.Point(247, 61)
        Me.DtBizDate.Name = "DtBizDate"
        Me.DtBizDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DtBizDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DtBizDate.Size = New System.Drawing.Size(150, 20)
        Me.DtBizDate.TabIndex = 0
        '
        'LblBPAMLastRunTime
        '
        Me.LblBPAMLastRunTime.AutoSize = True
        Me.LblBPAMLastRunTime.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.LblBPAMLastRunTime.Location = New System.Drawing.Point(299, 159)
        Me.LblBPAMLastRunTime.Name = "LblBPAMLastRunTime"
        Me.LblBPAMLastRunTime.Size = New System.Drawing.Size(22, 13)
        Me.LblBPAMLastRunTime.TabIndex = 14
        Me.LblBPAMLastRunTime.Text = "Nil-"
        '
        'LblBPAMLastRun
        '
        Me.LblBPAMLastRun.AutoSize = True
        Me.LblBPAMLastRun.Location = New System.Drawing.Point(299, 141)
        Me.LblBPAMLastRun.Name = "LblBPAMLastRun"
        Me.LblBPAMLastRun.Size = New System.Drawing.Size(50, 13)
        Me.LblBPAMLastRun.TabIndex = 13
        Me.LblBPAMLastRun.Text = "Last run:"
        '
        'BtnOutTSCF
        '
        Me.BtnOutTSCF.Appearance.Options.UseTextOptions = True
        Me.BtnOutTSCF.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.BtnOutTSCF.ImageOptions.Image = CType(resources.GetObject("BtnOutTSCF.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnOutTSCF.Location = New System.Drawing.Point(301, 70)
        Me.BtnOutTSCF.Name = "BtnOutTSCF"
        Me.BtnOutTSCF.Size = New System.Drawing.Size(175, 60)
        Me.BtnOutTSCF.TabIndex = 3
        Me.BtnOutTSCF.Text = "TSCF File"
        '
        'LblNAVLastRunTime
        '
        Me.LblNAVLastRunTime.AutoSize = True
        Me.LblNAVLastRunTime.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.LblNAVLastRunTime.Location = New System.Drawing.Point(82, 302)
        Me.LblNAVLastRunTime.Name = "LblNAVLastRunTime"
        Me.LblNAVLastRunTime.Size = New System.Drawing.Size(22, 13)
        Me.LblNAVLastRunTime.TabIndex = 11
        Me.LblNAVLastRunTime.Text = "Nil-"
        '
        'LblNAVLastRun
        '
        Me.LblNAVLastRun.AutoSize = True
        Me.LblNAVLastRun.Location = New System.Drawing.Point(82, 284)
        Me.LblNAVLastRun.Name = "LblNAVLastRun"
        Me.LblNAVLastRun.Size = New System.Drawing.Size(50, 13)
        Me.LblNAVLastRun.TabIndex = 10
        Me.LblNAVLastRun.Text = "Last run:"
        '
        'BtnOutNAV
        '
        Me.BtnOutNAV.Appearance.Options.UseTextOptions = True
        Me.BtnOutNAV.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.BtnOutNAV.ImageOptions.Image = CType(resources.GetObject("BtnOutNAV.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnOutNAV.Location = New System.Drawing.Point(85, 210)
        Me.BtnOutNAV.Name = "BtnOutNAV"
        Me.BtnOutNAV.Size = New System.Drawing.Size(175, 60)
        Me.BtnOutNAV.TabIndex = 4
        Me.BtnOutNAV.Text = "NAV ( T-1 )"
        '
        'LblCALastRunTime
        '
        Me.LblCALastRunTime.AutoSize = True
        Me.LblCALastRunTime.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.LblCALastRunTime.Location = New System.Drawing.Point(82, 159)
        Me.LblCALastRunTime.Name = "LblCALastRunTime"
        Me.LblCALastRunTime.Size = New System.Drawing.Size(22, 13)
        Me.LblCALastRunTime.TabIndex = 8
        Me.LblCALastRunTime.Text = "Nil-"
        '
        'LblCALastRun
        '
        Me.LblCALastRun.AutoSize = True
        Me.LblCALastRun.Location = New System.Drawing.Point(82, 141)
        Me.LblCALastRun.Name = "LblCALastRun"
        Me.LblCALastRun.Size = New System.Drawing.Size(50, 13)
        Me.LblCALastRun.TabIndex = 7
        Me.LblCALastRun.Text = "Last run:"
        '
        'BtnOutCAUnit
        '
        Me.BtnOutCAUnit.Appearance.Options.UseTextOptions = True
        Me.BtnOutCAUnit.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.BtnOutCAUnit.ImageOptions.Image = CType(resources.GetObject("BtnOutCAUnit.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnOutCAUnit.Location = New System.Drawing.Point(85, 70)
        Me.BtnOutCAUnit.Name = "BtnOutCAUnit"
        Me.BtnOutCAUnit.Size = New System.Drawing.Size(175, 60)
        Me.BtnOutCAUnit.TabIndex = 2
        Me.BtnOutCAUnit.Text = "CORPORATE ACTION"
        '
        'GrpOutbound
        '
        Me.GrpOutbound.Controls.Add(Me.BtnNewSecFiltering)
        Me.GrpOutbound.Controls.Add(Me.LblCAVCLastRunTime)
        Me.GrpOutbound.Controls.Add(Me.LblCAVCLastRun)
        Me.GrpOutbound.Controls.Add(Me.BtnCAVC)
        Me.GrpOutbound.Controls.Add(Me.LblBPAMLastRunTime)
        Me.GrpOutbound.Controls.Add(Me.LblBPAMLastRun)
        Me.GrpOutbound.Controls.Add(Me.BtnOutTSCF)
        Me.GrpOutbound.Controls.Add(Me.LblNAVLastRunTime)
        Me.GrpOutbound.Controls.Add(Me.LblNAVLastRun)
        Me.GrpOutbound.Controls.Add(Me.BtnOutNAV)
        Me.GrpOutbound.Controls.Add(Me.LblCALastRunTime)
        Me.GrpOutbound.Controls.Add(Me.LblCALastRun)
        Me.GrpOutbound.Controls.Add(Me.BtnOutCAUnit)
        Me.GrpOutbound.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpOutbound.Location = New System.Drawing.Point(365, 110)
        Me.GrpOutbound.Name = "GrpOutbound"
        Me.GrpOutbound.Size = New System.Drawing.Size(569, 458)
        Me.GrpOutbound.TabIndex = 8
        Me.GrpOutbound.Text = "Outbound"
        '
        'BtnNewSecFiltering
        '
        Me.BtnNewSecFiltering.Appearance.Options.UseTextOptions = True
        Me.BtnNewSecFiltering.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.BtnNewSecFiltering.ImageOptions.Image = CType(resources.GetObject("BtnNewSecFiltering.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnNewSecFiltering.Location = New System.Drawing.Point(85, 347)
        Me.BtnNewSecFiltering.Name = "BtnNewSecFiltering"
        Me.BtnNewSecFiltering.Size = New System.Drawing.Size(175, 60)
        Me.BtnNewSecFiltering.TabIndex = 6
        Me.BtnNewSecFiltering.Text = "NEW SEC FILTERING"
        '
        'LblCAVCLastRunTime
        '
        Me.LblCAVCLastRunTime.AutoSize = True
        Me.LblCAVCLastRunTime.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.LblCAVCLastRunTime.Location = New System.Drawing.Point(299, 302)
        Me.LblCAVCLastRunTime.Name = "LblCAVCLastRunTime"
        Me.LblCAVCLastRunTime.Size = New System.Drawing.Size(22, 13)
        Me.LblCAVCLastRunTime.TabIndex = 17
        Me.LblCAVCLastRunTime.Text = "Nil-"
        '
        'LblCAVCLastRun
        '
        Me.LblCAVCLastRun.AutoSize = True
        Me.LblCAVCLastRun.Location = New System.Drawing.Point(299, 284)
        Me.LblCAVCLastRun.Name = "LblCAVCLastRun"
        Me.LblCAVCLastRun.Size = New System.Drawing.Size(50, 13)
        Me.LblCAVCLastRun.TabIndex = 16
        Me.LblCAVCLastRun.Text = "Last run:"
        '
        'BtnCAVC
        '
        Me.BtnCAVC.Appearance.Options.UseTextOptions = True
        Me.BtnCAVC.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.BtnCAVC.ImageOptions.Image = CType(resources.GetObject("BtnCAVC.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnCAVC.Location = New System.Drawing.Point(301, 210)
        Me.BtnCAVC.Name = "BtnCAVC"
        Me.BtnCAVC.Size = New System.Drawing.Size(175, 60)
        Me.BtnCAVC.TabIndex = 5
        Me.BtnCAVC.Text = "CAVC File"
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = My.Resources.Resources.Bloomberg64
        Me.PicHeader.Location = New System.Drawing.Point(57, 27)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Size = New System.Drawing.Size(64, 64)
        Me.PicHeader.TabIndex = 4
        '
        'PnTop
        '
        Me.PnTop.Controls.Add(Me.BtnMapFund)
        Me.PnTop.Controls.Add(Me.BtnPathSetting)
        Me.PnTop.Controls.Add(Me.BtnMapStock)
        Me.PnTop.Controls.Add(Me.DtBizDate)
        Me.PnTop.Controls.Add(Me.LblBizDate)
        Me.PnTop.Controls.Add(Me.LblTitle)
        Me.PnTop.Controls.Add(Me.PicHeader)
        Me.PnTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnTop.Location = New System.Drawing.Point(0, 0)
        Me.PnTop.Name = "PnTop"
        Me.PnTop.Size = New System.Drawing.Size(934, 110)
        Me.PnTop.TabIndex = 6
        '
        'BtnMapFund
        '
        Me.BtnMapFund.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnMapFund.ImageOptions.Image = CType(resources.GetObject("BtnMapFund.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnMapFund.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnMapFund.Location = New System.Drawing.Point(850, 25)
        Me.BtnMapFund.Name = "BtnMapFund"
        Me.BtnMapFund.Size = New System.Drawing.Size(75, 66)
        Me.BtnMapFund.TabIndex = 52
        Me.BtnMapFund.Text = "Map Fund"
        '
        'FormBloombergAIM_FENNODEX
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(934, 568)
        Me.Controls.Add(Me.GrpOutbound)
        Me.Controls.Add(Me.GrpInbound)
        Me.Controls.Add(Me.PnTop)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Glow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.ShowIcon = False
        Me.Name = "FormBloombergAIM_FENNODEX"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Integration: Bloomberg AIM"
        CType(Me.GrpInbound, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpInbound.ResumeLayout(False)
        CType(Me.DtBizDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtBizDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpOutbound, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpOutbound.ResumeLayout(False)
        Me.GrpOutbound.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnTop.ResumeLayout(False)
        Me.PnTop.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GrpInbound As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LblMMException As Label
    Friend WithEvents BtnIn As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LblBizDate As Label
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BtnPathSetting As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnMapStock As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DtBizDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LblBPAMLastRunTime As Label
    Friend WithEvents LblBPAMLastRun As Label
    Friend WithEvents BtnOutTSCF As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LblNAVLastRunTime As Label
    Friend WithEvents LblNAVLastRun As Label
    Friend WithEvents BtnOutNAV As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LblCALastRunTime As Label
    Friend WithEvents LblCALastRun As Label
    Friend WithEvents BtnOutCAUnit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GrpOutbound As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents PnTop As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblCAVCLastRunTime As Label
    Friend WithEvents LblCAVCLastRun As Label
    Friend WithEvents BtnCAVC As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnNewSecFiltering As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnMapFund As DevExpress.XtraEditors.SimpleButton
End Class
