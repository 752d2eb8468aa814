<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormBlackRockAladdin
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormBlackRockAladdin))
        Me.PnTop = New DevExpress.XtraEditors.PanelControl()
        Me.BtnMapFund = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnPathSetting = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnMapStock = New DevExpress.XtraEditors.SimpleButton()
        Me.DtBizDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblBizDate = New System.Windows.Forms.Label()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.PnMain = New DevExpress.XtraEditors.PanelControl()
        Me.LblAladdinLastRunTime = New System.Windows.Forms.Label()
        Me.LblAladdinLastRun = New System.Windows.Forms.Label()
        Me.BtnOutDailyPosition = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.PnTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnTop.SuspendLayout()
        CType(Me.DtBizDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtBizDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnMain.SuspendLayout()
        Me.SuspendLayout()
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
        Me.PnTop.Size = New System.Drawing.Size(834, 110)
        Me.PnTop.TabIndex = 4
        '
        'BtnMapFund
        '
        Me.BtnMapFund.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnMapFund.ImageOptions.Image = CType(resources.GetObject("BtnMapFund.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnMapFund.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnMapFund.Location = New System.Drawing.Point(747, 23)
        Me.BtnMapFund.Name = "BtnMapFund"
        Me.BtnMapFund.Size = New System.Drawing.Size(75, 66)
        Me.BtnMapFund.TabIndex = 3
        Me.BtnMapFund.Text = "Map Fund"
        '
        'BtnPathSetting
        '
        Me.BtnPathSetting.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnPathSetting.ImageOptions.Image = CType(resources.GetObject("BtnPathSetting.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnPathSetting.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnPathSetting.Location = New System.Drawing.Point(585, 23)
        Me.BtnPathSetting.Name = "BtnPathSetting"
        Me.BtnPathSetting.Size = New System.Drawing.Size(75, 66)
        Me.BtnPathSetting.TabIndex = 1
        Me.BtnPathSetting.Text = "Settings"
        '
        'BtnMapStock
        '
        Me.BtnMapStock.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnMapStock.ImageOptions.Image = CType(resources.GetObject("BtnMapStock.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnMapStock.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnMapStock.Location = New System.Drawing.Point(666, 23)
        Me.BtnMapStock.Name = "BtnMapStock"
        Me.BtnMapStock.Size = New System.Drawing.Size(75, 66)
        Me.BtnMapStock.TabIndex = 2
        Me.BtnMapStock.Text = "Map Stock"
        '
        'DtBizDate
        '
        Me.DtBizDate.EditValue = Nothing
        Me.DtBizDate.Location = New System.Drawing.Point(281, 50)
        Me.DtBizDate.Name = "DtBizDate"
        Me.DtBizDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DtBizDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DtBizDate.Size = New System.Drawing.Size(150, 20)
        Me.DtBizDate.TabIndex = 0
        '
        'LblBizDate
        '
        Me.LblBizDate.AutoSize = True
        Me.LblBizDate.Location = New System.Drawing.Point(197, 53)
        Me.LblBizDate.Name = "LblBizDate"
        Me.LblBizDate.Size = New System.Drawing.Size(78, 13)
        Me.LblBizDate.TabIndex = 6
        Me.LblBizDate.Text = "Business Date:"
        '
        'LblTitle
        '
        Me.LblTitle.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LblTitle.Appearance.Options.UseFont = True
        Me.LblTitle.Location = New System.Drawing.Point(200, 23)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(255, 19)
        Me.LblTitle.TabIndex = 5
        Me.LblTitle.Text = "Integration: BlackRock Aladdin"
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = My.Resources.Resources.BlackRock_Aladdin
        Me.PicHeader.Location = New System.Drawing.Point(28, 22)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Size = New System.Drawing.Size(153, 64)
        Me.PicHeader.TabIndex = 4
        '
        'PnMain
        '
        Me.PnMain.Controls.Add(Me.LblAladdinLastRunTime)
        Me.PnMain.Controls.Add(Me.LblAladdinLastRun)
        Me.PnMain.Controls.Add(Me.BtnOutDailyPosition)
        Me.PnMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnMain.Location = New System.Drawing.Point(0, 110)
        Me.PnMain.Name = "PnMain"
        Me.PnMain.Size = New System.Drawing.Size(834, 301)
        Me.PnMain.TabIndex = 5
        '
        'LblAladdinLastRunTime
        '
        Me.LblAladdinLastRunTime.AutoSize = True
        Me.LblAladdinLastRunTime.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.LblAladdinLastRunTime.Location = New System.Drawing.Point(467, 93)
        Me.LblAladdinLastRunTime.Name = "LblAladdinLastRunTime"
        Me.LblAladdinLastRunTime.Size = New System.Drawing.Size(22, 13)
        Me.LblAladdinLastRunTime.TabIndex = 11
        Me.LblAladdinLastRunTime.Text = "Nil-"
        '
        'LblAladdinLastRun
        '
        Me.LblAladdinLastRun.AutoSize = True
        Me.LblAladdinLastRun.Location = New System.Drawing.Point(467, 75)
        Me.LblAladdinLastRun.Name = "LblAladdinLastRun"
        Me.LblAladdinLastRun.Size = New System.Drawing.Size(50, 13)
        Me.LblAladdinLastRun.TabIndex = 10
        Me.LblAladdinLastRun.Text = "Last run:"
        '
        'BtnOutDailyPosition
        '
        Me.BtnOutDailyPosition.Appearance.Options.UseTextOptions = True
        Me.BtnOutDailyPosition.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BtnOutDailyPosition.ImageOptions.Image = CType(resources.GetObject("BtnOutDailyPosition.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnOutDailyPosition.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.BtnOutDailyPosition.ImageOptions.ImageToTextIndent = 15
        Me.BtnOutDailyPosition.Location = New System.Drawing.Point(281, 69)
        Me.BtnOutDailyPosition.Name = "BtnOutDailyPosition"
        Me.BtnOutDailyPosition.Size = New System.Drawing.Size(175, 60)
        Me.BtnOutDailyPosition.TabIndex = 4
        Me.BtnOutDailyPosition.Text = "DAILY POSITION"
        '
        'FormBlackRockAladdin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(834, 411)
        Me.Controls.Add(Me.PnMain)
        Me.Controls.Add(Me.PnTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.ShowIcon = False
        Me.MaximizeBox = False
        Me.Name = "FormBlackRockAladdin"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Integration: BlackRock Aladdin"
        CType(Me.PnTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnTop.ResumeLayout(False)
        Me.PnTop.PerformLayout()
        CType(Me.DtBizDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtBizDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnMain.ResumeLayout(False)
        Me.PnMain.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PnTop As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnPathSetting As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnMapStock As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DtBizDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LblBizDate As System.Windows.Forms.Label
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents PnMain As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblAladdinLastRunTime As Label
    Friend WithEvents LblAladdinLastRun As Label
    Friend WithEvents BtnOutDailyPosition As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnMapFund As DevExpress.XtraEditors.SimpleButton
End Class
