<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormRadarStockDealingInstruction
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
        Me.components = New System.ComponentModel.Container()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRadarStockDealingInstruction))
        Me.GrpFilter = New DevExpress.XtraEditors.GroupControl()
        Me.LblBrokerCode = New DevExpress.XtraEditors.LabelControl()
        Me.CmbCounterParty = New FendarenControls.FendarenLookUpEdit()
        Me.LblManagerCode = New DevExpress.XtraEditors.LabelControl()
        Me.DtpTradeDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblTradeDate = New DevExpress.XtraEditors.LabelControl()
        Me.CmbManagerCode = New FendarenControls.FendarenLookUpEdit()
        Me.PnFooter = New DevExpress.XtraEditors.PanelControl()
        Me.BtnPreview = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnSend = New DevExpress.XtraEditors.SimpleButton()
        Me.DvpDealingInstruction = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        CType(Me.GrpFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpFilter.SuspendLayout()
        CType(Me.CmbCounterParty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtpTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtpTradeDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbManagerCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnFooter.SuspendLayout()
        CType(Me.DvpDealingInstruction, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GrpFilter
        '
        Me.GrpFilter.Controls.Add(Me.LblBrokerCode)
        Me.GrpFilter.Controls.Add(Me.CmbCounterParty)
        Me.GrpFilter.Controls.Add(Me.LblManagerCode)
        Me.GrpFilter.Controls.Add(Me.DtpTradeDate)
        Me.GrpFilter.Controls.Add(Me.LblTradeDate)
        Me.GrpFilter.Controls.Add(Me.CmbManagerCode)
        Me.GrpFilter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpFilter.Location = New System.Drawing.Point(0, 50)
        Me.GrpFilter.Name = "GrpFilter"
        Me.GrpFilter.Size = New System.Drawing.Size(434, 151)
        Me.GrpFilter.TabIndex = 56
        Me.GrpFilter.Text = "Dealing Instruction"
        '
        'LblBrokerCode
        '
        Me.LblBrokerCode.Location = New System.Drawing.Point(70, 71)
        Me.LblBrokerCode.Name = "LblBrokerCode"
        Me.LblBrokerCode.Size = New System.Drawing.Size(63, 13)
        Me.LblBrokerCode.TabIndex = 33
        Me.LblBrokerCode.Text = "Broker Code:"
        '
        'CmbCounterParty
        '
        Me.CmbCounterParty.Location = New System.Drawing.Point(187, 68)
        Me.CmbCounterParty.Name = "CmbCounterParty"
        Me.CmbCounterParty.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbCounterParty.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCounterParty.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbCounterParty.Properties.DropDownRows = 8
        Me.CmbCounterParty.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbCounterParty.Properties.HotTrackItems = False
        Me.CmbCounterParty.Properties.NullText = ""
        Me.CmbCounterParty.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        Me.CmbCounterParty.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbCounterParty.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbCounterParty.Size = New System.Drawing.Size(175, 20)
        ToolTipTitleItem1.Text = "Stock Code"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Option-1. Key in Stock Code and Press Enter." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Option-2. Click the ... for Stock List."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.CmbCounterParty.SuperTip = SuperToolTip1
        Me.CmbCounterParty.TabIndex = 2
        '
        'LblManagerCode
        '
        Me.LblManagerCode.Location = New System.Drawing.Point(70, 45)
        Me.LblManagerCode.Name = "LblManagerCode"
        Me.LblManagerCode.Size = New System.Drawing.Size(74, 13)
        Me.LblManagerCode.TabIndex = 29
        Me.LblManagerCode.Text = "Manager Code:"
        '
        'DtpTradeDate
        '
        Me.DtpTradeDate.EditValue = Nothing
        Me.DtpTradeDate.Location = New System.Drawing.Point(187, 94)
        Me.DtpTradeDate.Name = "DtpTradeDate"
        Me.DtpTradeDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.DtpTradeDate.Properties.Appearance.Options.UseBackColor = True
        Me.DtpTradeDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DtpTradeDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DtpTradeDate.Size = New System.Drawing.Size(150, 20)
        ToolTipTitleItem2.Text = "Start Date"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Please Select a Start Date."
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.DtpTradeDate.SuperTip = SuperToolTip2
        Me.DtpTradeDate.TabIndex = 3
        '
        'LblTradeDate
        '
        Me.LblTradeDate.Location = New System.Drawing.Point(70, 97)
        Me.LblTradeDate.Name = "LblTradeDate"
        Me.LblTradeDate.Size = New System.Drawing.Size(58, 13)
        Me.LblTradeDate.TabIndex = 25
        Me.LblTradeDate.Text = "Trade Date:"
        '
        'CmbManagerCode
        '
        Me.CmbManagerCode.Location = New System.Drawing.Point(187, 42)
        Me.CmbManagerCode.Name = "CmbManagerCode"
        Me.CmbManagerCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbManagerCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbManagerCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbManagerCode.Properties.DropDownRows = 8
        Me.CmbManagerCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbManagerCode.Properties.HotTrackItems = False
        Me.CmbManagerCode.Properties.NullText = ""
        Me.CmbManagerCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        Me.CmbManagerCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbManagerCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbManagerCode.Size = New System.Drawing.Size(175, 20)
        ToolTipTitleItem3.Text = "Stock Code"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Option-1. Key in Stock Code and Press Enter." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Option-2. Click the ... for Stock List."
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.CmbManagerCode.SuperTip = SuperToolTip3
        Me.CmbManagerCode.TabIndex = 1
        '
        'PnFooter
        '
        Me.PnFooter.Controls.Add(Me.BtnPreview)
        Me.PnFooter.Controls.Add(Me.BtnSend)
        Me.PnFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnFooter.Location = New System.Drawing.Point(0, 201)
        Me.PnFooter.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PnFooter.Name = "PnFooter"
        Me.PnFooter.Size = New System.Drawing.Size(434, 60)
        Me.PnFooter.TabIndex = 58
        '
        'BtnPreview
        '
        Me.BtnPreview.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnPreview.ImageOptions.Image = CType(resources.GetObject("BtnPreview.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnPreview.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.BtnPreview.Location = New System.Drawing.Point(232, 2)
        Me.BtnPreview.Name = "BtnPreview"
        Me.BtnPreview.Size = New System.Drawing.Size(100, 56)
        Me.BtnPreview.TabIndex = 4
        Me.BtnPreview.Text = "Preview"
        '
        'BtnSend
        '
        Me.BtnSend.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSend.ImageOptions.Image = CType(resources.GetObject("BtnSend.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnSend.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.BtnSend.Location = New System.Drawing.Point(332, 2)
        Me.BtnSend.Name = "BtnSend"
        Me.BtnSend.Size = New System.Drawing.Size(100, 56)
        Me.BtnSend.TabIndex = 5
        Me.BtnSend.Text = "Send"
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(434, 50)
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
        Me.PicHeader.EditValue = CType(resources.GetObject("PicHeader.EditValue"), Object)
        Me.PicHeader.Location = New System.Drawing.Point(23, 2)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Size = New System.Drawing.Size(40, 40)
        Me.PicHeader.TabIndex = 0
        '
        'FormRadarStockDealingInstruction
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(434, 261)
        Me.Controls.Add(Me.GrpFilter)
        Me.Controls.Add(Me.PnHeader)
        Me.Controls.Add(Me.PnFooter)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormRadarStockDealingInstruction"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Send Dealing Instruction"
        CType(Me.GrpFilter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpFilter.ResumeLayout(False)
        Me.GrpFilter.PerformLayout()
        CType(Me.CmbCounterParty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtpTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtpTradeDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbManagerCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnFooter.ResumeLayout(False)
        CType(Me.DvpDealingInstruction, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GrpFilter As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LblBrokerCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbCounterParty As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblManagerCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DtpTradeDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LblTradeDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbManagerCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents PnFooter As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnPreview As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnSend As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DvpDealingInstruction As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
End Class
