<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class UCRRExcelReport2
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.BtnExport2 = New DevExpress.XtraEditors.SimpleButton()
        Me.lblFundCode = New DevExpress.XtraEditors.LabelControl()
        Me.CmbFundGrp = New FendarenControls.FendarenLookUpEdit()
        Me.lblLastvaldate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpLastValDate = New DevExpress.XtraEditors.DateEdit()
        Me.btnExportSup = New DevExpress.XtraEditors.SimpleButton()
        Me.LblExcelDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpExcelDate = New DevExpress.XtraEditors.DateEdit()
        Me.grpBloombergRpt = New DevExpress.XtraEditors.GroupControl()
        Me.btnExpBloomberg = New DevExpress.XtraEditors.SimpleButton()
        Me.dtpPriceValDate = New DevExpress.XtraEditors.DateEdit()
        Me.txtBankType = New DevExpress.XtraEditors.TextEdit()
        Me.lblBankType = New DevExpress.XtraEditors.LabelControl()
        Me.txtExcludeFund = New DevExpress.XtraEditors.TextEdit()
        Me.lblExcludeFund = New DevExpress.XtraEditors.LabelControl()
        Me.lblValDate = New DevExpress.XtraEditors.LabelControl()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        CType(Me.CmbFundGrp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpLastValDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpLastValDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpExcelDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpExcelDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpBloombergRpt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBloombergRpt.SuspendLayout()
        CType(Me.dtpPriceValDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpPriceValDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBankType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtExcludeFund.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        Me.XtraTabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnExport2
        '
        Me.BtnExport2.Location = New System.Drawing.Point(168, 134)
        Me.BtnExport2.Name = "BtnExport2"
        Me.BtnExport2.Size = New System.Drawing.Size(92, 23)
        Me.BtnExport2.TabIndex = 49
        Me.BtnExport2.Text = "BtnExport2"
        Me.BtnExport2.Visible = False
        '
        'lblFundCode
        '
        Me.lblFundCode.Location = New System.Drawing.Point(22, 80)
        Me.lblFundCode.Name = "lblFundCode"
        Me.lblFundCode.Size = New System.Drawing.Size(59, 13)
        Me.lblFundCode.TabIndex = 48
        Me.lblFundCode.Text = "lblFundCode"
        '
        'CmbFundGrp
        '
        Me.CmbFundGrp.Location = New System.Drawing.Point(168, 77)
        Me.CmbFundGrp.Name = "CmbFundGrp"
        Me.CmbFundGrp.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbFundGrp.Properties.Appearance.Options.UseBackColor = True
        Me.CmbFundGrp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbFundGrp.Properties.DropDownRows = 8
        Me.CmbFundGrp.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbFundGrp.Properties.HotTrackItems = False
        Me.CmbFundGrp.Properties.NullText = ""
        Me.CmbFundGrp.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbFundGrp.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbFundGrp.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbFundGrp.Size = New System.Drawing.Size(150, 20)
        Me.CmbFundGrp.TabIndex = 47
        '
        'lblLastvaldate
        '
        Me.lblLastvaldate.Location = New System.Drawing.Point(22, 32)
        Me.lblLastvaldate.Name = "lblLastvaldate"
        Me.lblLastvaldate.Size = New System.Drawing.Size(66, 13)
        Me.lblLastvaldate.TabIndex = 45
        Me.lblLastvaldate.Text = "lblLastvaldate"
        '
        'dtpLastValDate
        '
        Me.dtpLastValDate.EditValue = Nothing
        Me.dtpLastValDate.Location = New System.Drawing.Point(168, 25)
        Me.dtpLastValDate.Name = "dtpLastValDate"
        Me.dtpLastValDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpLastValDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpLastValDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpLastValDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpLastValDate.Properties.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.dtpLastValDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.[DateTime]
        Me.dtpLastValDate.Size = New System.Drawing.Size(150, 20)
        Me.dtpLastValDate.TabIndex = 46
        '
        'btnExportSup
        '
        Me.btnExportSup.Location = New System.Drawing.Point(168, 105)
        Me.btnExportSup.Name = "btnExportSup"
        Me.btnExportSup.Size = New System.Drawing.Size(92, 23)
        Me.btnExportSup.TabIndex = 44
        Me.btnExportSup.Text = "btnExportSup"
        '
        'LblExcelDate
        '
        Me.LblExcelDate.Location = New System.Drawing.Point(22, 58)
        Me.LblExcelDate.Name = "LblExcelDate"
        Me.LblExcelDate.Size = New System.Drawing.Size(61, 13)
        Me.LblExcelDate.TabIndex = 42
        Me.LblExcelDate.Text = "LblExcelDate"
        '
        'dtpExcelDate
        '
        Me.dtpExcelDate.EditValue = New Date(CType(0, Long))
        Me.dtpExcelDate.Location = New System.Drawing.Point(168, 51)
        Me.dtpExcelDate.Name = "dtpExcelDate"
        Me.dtpExcelDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpExcelDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpExcelDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpExcelDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpExcelDate.Properties.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.dtpExcelDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.[DateTime]
        Me.dtpExcelDate.Size = New System.Drawing.Size(150, 20)
        Me.dtpExcelDate.TabIndex = 43
        '
        'grpBloombergRpt
        '
        Me.grpBloombergRpt.Controls.Add(Me.btnExpBloomberg)
        Me.grpBloombergRpt.Controls.Add(Me.dtpPriceValDate)
        Me.grpBloombergRpt.Controls.Add(Me.txtBankType)
        Me.grpBloombergRpt.Controls.Add(Me.lblBankType)
        Me.grpBloombergRpt.Controls.Add(Me.txtExcludeFund)
        Me.grpBloombergRpt.Controls.Add(Me.lblExcludeFund)
        Me.grpBloombergRpt.Controls.Add(Me.lblValDate)
        Me.grpBloombergRpt.Location = New System.Drawing.Point(14, 32)
        Me.grpBloombergRpt.Name = "grpBloombergRpt"
        Me.grpBloombergRpt.Size = New System.Drawing.Size(523, 161)
        Me.grpBloombergRpt.TabIndex = 64
        Me.grpBloombergRpt.Text = "grpBloombergRpt"
        '
        'btnExpBloomberg
        '
        Me.btnExpBloomberg.Location = New System.Drawing.Point(158, 116)
        Me.btnExpBloomberg.Name = "btnExpBloomberg"
        Me.btnExpBloomberg.Size = New System.Drawing.Size(84, 23)
        Me.btnExpBloomberg.TabIndex = 48
        Me.btnExpBloomberg.Text = "btnExpBloomberg"
        '
        'dtpPriceValDate
        '
        Me.dtpPriceValDate.EditValue = Nothing
        Me.dtpPriceValDate.Location = New System.Drawing.Point(158, 40)
        Me.dtpPriceValDate.Name = "dtpPriceValDate"
        Me.dtpPriceValDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpPriceValDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpPriceValDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpPriceValDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpPriceValDate.Properties.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.dtpPriceValDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.[DateTime]
        Me.dtpPriceValDate.Size = New System.Drawing.Size(198, 20)
        Me.dtpPriceValDate.TabIndex = 47
        '
        'txtBankType
        '
        Me.txtBankType.EditValue = ""
        Me.txtBankType.Enabled = False
        Me.txtBankType.Location = New System.Drawing.Point(200, 286)
        Me.txtBankType.Name = "txtBankType"
        Me.txtBankType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtBankType.Properties.Appearance.Options.UseBackColor = True
        Me.txtBankType.Size = New System.Drawing.Size(150, 20)
        Me.txtBankType.TabIndex = 41
        '
        'lblBankType
        '
        Me.lblBankType.Location = New System.Drawing.Point(51, 289)
        Me.lblBankType.Name = "lblBankType"
        Me.lblBankType.Size = New System.Drawing.Size(73, 13)
        Me.lblBankType.TabIndex = 40
        Me.lblBankType.Text = "Bank Type Flag"
        '
        'txtExcludeFund
        '
        Me.txtExcludeFund.EditValue = ""
        Me.txtExcludeFund.Location = New System.Drawing.Point(158, 74)
        Me.txtExcludeFund.Name = "txtExcludeFund"
        Me.txtExcludeFund.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtExcludeFund.Properties.Appearance.Options.UseBackColor = True
        Me.txtExcludeFund.Size = New System.Drawing.Size(198, 20)
        Me.txtExcludeFund.TabIndex = 27
        '
        'lblExcludeFund
        '
        Me.lblExcludeFund.Location = New System.Drawing.Point(9, 77)
        Me.lblExcludeFund.Name = "lblExcludeFund"
        Me.lblExcludeFund.Size = New System.Drawing.Size(71, 13)
        Me.lblExcludeFund.TabIndex = 26
        Me.lblExcludeFund.Text = "lblExcludeFund"
        '
        'lblValDate
        '
        Me.lblValDate.Location = New System.Drawing.Point(9, 43)
        Me.lblValDate.Name = "lblValDate"
        Me.lblValDate.Size = New System.Drawing.Size(47, 13)
        Me.lblValDate.TabIndex = 20
        Me.lblValDate.Text = "lblValDate"
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(651, 413)
        Me.XtraTabControl1.TabIndex = 65
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.CmbFundGrp)
        Me.XtraTabPage1.Controls.Add(Me.BtnExport2)
        Me.XtraTabPage1.Controls.Add(Me.dtpExcelDate)
        Me.XtraTabPage1.Controls.Add(Me.lblFundCode)
        Me.XtraTabPage1.Controls.Add(Me.LblExcelDate)
        Me.XtraTabPage1.Controls.Add(Me.btnExportSup)
        Me.XtraTabPage1.Controls.Add(Me.lblLastvaldate)
        Me.XtraTabPage1.Controls.Add(Me.dtpLastValDate)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(645, 385)
        Me.XtraTabPage1.Text = "XtraTabPage1"
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.grpBloombergRpt)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(645, 385)
        Me.XtraTabPage2.Text = "XtraTabPage2"
        '
        'UCRRExcelReport2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Name = "UCRRExcelReport2"
        Me.Size = New System.Drawing.Size(651, 413)
        CType(Me.CmbFundGrp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpLastValDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpLastValDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpExcelDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpExcelDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpBloombergRpt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBloombergRpt.ResumeLayout(False)
        Me.grpBloombergRpt.PerformLayout()
        CType(Me.dtpPriceValDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpPriceValDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBankType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtExcludeFund.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        Me.XtraTabPage1.PerformLayout()
        Me.XtraTabPage2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtnExport2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblFundCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbFundGrp As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblLastvaldate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpLastValDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents btnExportSup As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LblExcelDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpExcelDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents grpBloombergRpt As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnExpBloomberg As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dtpPriceValDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtBankType As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblBankType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtExcludeFund As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblExcludeFund As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblValDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl

End Class
