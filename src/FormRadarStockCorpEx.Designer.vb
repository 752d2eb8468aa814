<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRadarStockCorpEx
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
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRadarStockCorpEx))
        Me.lblStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.lblExDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblPayDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblDesc = New DevExpress.XtraEditors.LabelControl()
        Me.CmbStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.dtpExDate = New DevExpress.XtraEditors.DateEdit()
        Me.dtpPayDate = New DevExpress.XtraEditors.DateEdit()
        Me.meDesc = New DevExpress.XtraEditors.MemoEdit()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.dvpManualEvtDec = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider()
        Me.PnFooter = New DevExpress.XtraEditors.PanelControl()
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        CType(Me.CmbStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpExDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpExDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpPayDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpPayDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.meDesc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpManualEvtDec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnFooter.SuspendLayout()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblStockCode
        '
        Me.lblStockCode.Location = New System.Drawing.Point(59, 69)
        Me.lblStockCode.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblStockCode.Name = "lblStockCode"
        Me.lblStockCode.Size = New System.Drawing.Size(61, 13)
        Me.lblStockCode.TabIndex = 0
        Me.lblStockCode.Text = "lblStockCode"
        '
        'lblExDate
        '
        Me.lblExDate.Location = New System.Drawing.Point(59, 95)
        Me.lblExDate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblExDate.Name = "lblExDate"
        Me.lblExDate.Size = New System.Drawing.Size(45, 13)
        Me.lblExDate.TabIndex = 1
        Me.lblExDate.Text = "lblExDate"
        '
        'lblPayDate
        '
        Me.lblPayDate.Location = New System.Drawing.Point(59, 121)
        Me.lblPayDate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblPayDate.Name = "lblPayDate"
        Me.lblPayDate.Size = New System.Drawing.Size(51, 13)
        Me.lblPayDate.TabIndex = 2
        Me.lblPayDate.Text = "lblPayDate"
        '
        'lblDesc
        '
        Me.lblDesc.Location = New System.Drawing.Point(59, 145)
        Me.lblDesc.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblDesc.Name = "lblDesc"
        Me.lblDesc.Size = New System.Drawing.Size(33, 13)
        Me.lblDesc.TabIndex = 3
        Me.lblDesc.Text = "lblDesc"
        '
        'CmbStockCode
        '
        Me.CmbStockCode.Location = New System.Drawing.Point(175, 66)
        Me.CmbStockCode.Name = "CmbStockCode"
        Me.CmbStockCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbStockCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbStockCode.Properties.DropDownRows = 8
        Me.CmbStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbStockCode.Properties.HotTrackItems = False
        Me.CmbStockCode.Properties.NullText = ""
        Me.CmbStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbStockCode.Size = New System.Drawing.Size(125, 20)
        ToolTipTitleItem2.Text = "Stock Code"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Option-1. Key in Stock Code and Press Enter." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Option-2. Click the ... for Stoc" &
    "k List."
        SuperToolTip3.Items.Add(ToolTipTitleItem2)
        SuperToolTip3.Items.Add(ToolTipItem7)
        Me.CmbStockCode.SuperTip = SuperToolTip3
        Me.CmbStockCode.TabIndex = 0
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpManualEvtDec.SetValidationRule(Me.CmbStockCode, ConditionValidationRule1)
        '
        'dtpExDate
        '
        Me.dtpExDate.EditValue = Nothing
        Me.dtpExDate.Location = New System.Drawing.Point(175, 92)
        Me.dtpExDate.Name = "dtpExDate"
        Me.dtpExDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpExDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpExDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpExDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpExDate.Size = New System.Drawing.Size(125, 20)
        Me.dtpExDate.TabIndex = 1
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpManualEvtDec.SetValidationRule(Me.dtpExDate, ConditionValidationRule2)
        '
        'dtpPayDate
        '
        Me.dtpPayDate.EditValue = Nothing
        Me.dtpPayDate.Location = New System.Drawing.Point(175, 118)
        Me.dtpPayDate.Name = "dtpPayDate"
        Me.dtpPayDate.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.dtpPayDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpPayDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpPayDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpPayDate.Size = New System.Drawing.Size(125, 20)
        Me.dtpPayDate.TabIndex = 2
        '
        'meDesc
        '
        Me.meDesc.Location = New System.Drawing.Point(175, 143)
        Me.meDesc.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.meDesc.Name = "meDesc"
        Me.meDesc.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.meDesc.Properties.Appearance.Options.UseBackColor = True
        Me.meDesc.Size = New System.Drawing.Size(214, 62)
        Me.meDesc.TabIndex = 3
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpManualEvtDec.SetValidationRule(Me.meDesc, ConditionValidationRule3)
        '
        'BtnSave
        '
        Me.BtnSave.ImageOptions.Image = CType(resources.GetObject("BtnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnSave.Location = New System.Drawing.Point(329, 6)
        Me.BtnSave.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(100, 40)
        Me.BtnSave.TabIndex = 4
        Me.BtnSave.Text = "BtnSave"
        '
        'PnFooter
        '
        Me.PnFooter.Controls.Add(Me.BtnSave)
        Me.PnFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnFooter.Location = New System.Drawing.Point(0, 236)
        Me.PnFooter.Name = "PnFooter"
        Me.PnFooter.Size = New System.Drawing.Size(434, 50)
        Me.PnFooter.TabIndex = 58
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
        Me.PicHeader.Location = New System.Drawing.Point(25, 5)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Size = New System.Drawing.Size(40, 40)
        Me.PicHeader.TabIndex = 0
        '
        'FormRadarStockCorpEx
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(434, 286)
        Me.Controls.Add(Me.CmbStockCode)
        Me.Controls.Add(Me.lblStockCode)
        Me.Controls.Add(Me.PnHeader)
        Me.Controls.Add(Me.lblExDate)
        Me.Controls.Add(Me.PnFooter)
        Me.Controls.Add(Me.meDesc)
        Me.Controls.Add(Me.lblPayDate)
        Me.Controls.Add(Me.dtpExDate)
        Me.Controls.Add(Me.dtpPayDate)
        Me.Controls.Add(Me.lblDesc)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.MaximizeBox = False
        Me.Name = "FormRadarStockCorpEx"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormRadarStockCorpEx"
        CType(Me.CmbStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpExDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpExDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpPayDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpPayDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.meDesc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpManualEvtDec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnFooter.ResumeLayout(False)
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblStockCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblExDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPayDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDesc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbStockCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents dtpExDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtpPayDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents meDesc As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dvpManualEvtDec As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents PnFooter As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
End Class
