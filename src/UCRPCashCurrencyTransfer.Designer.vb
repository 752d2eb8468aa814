<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCRPCashCurrencyTransfer
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip12 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem12 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip13 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem13 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip14 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem14 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem14 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip15 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem15 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem15 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip16 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem16 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem16 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip17 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem17 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem17 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip18 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem18 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem18 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Me.GcHeaderCurrencyTransfer = New DevExpress.XtraEditors.GroupControl
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl
        Me.btnNew = New DevExpress.XtraEditors.SimpleButton
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl
        Me.cmbCycle = New FendarenControls.FendarenLookUpEdit
        Me.dtpSettleDate = New DevExpress.XtraEditors.DateEdit
        Me.dtpTradeDate = New DevExpress.XtraEditors.DateEdit
        Me.lblSettleDate = New DevExpress.XtraEditors.LabelControl
        Me.LblTradeDate = New DevExpress.XtraEditors.LabelControl
        Me.lblCycle = New DevExpress.XtraEditors.LabelControl
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.CalcAmount = New DevExpress.XtraEditors.CalcEdit
        Me.cmbCurrencyCode = New FendarenControls.FendarenLookUpEdit
        Me.chkAutoSettle = New System.Windows.Forms.CheckBox
        Me.rtbRemarks = New System.Windows.Forms.RichTextBox
        Me.lblRemarks = New DevExpress.XtraEditors.LabelControl
        Me.txtSign = New DevExpress.XtraEditors.TextEdit
        Me.lblAmount = New DevExpress.XtraEditors.LabelControl
        Me.txtBankAccNo = New DevExpress.XtraEditors.TextEdit
        Me.lblBankAcc = New DevExpress.XtraEditors.LabelControl
        Me.cmbFI = New FendarenControls.FendarenLookUpEdit
        Me.lblFI = New DevExpress.XtraEditors.LabelControl
        Me.lblCurrencyCode = New DevExpress.XtraEditors.LabelControl
        Me.cmbFundCode = New FendarenControls.FendarenLookUpEdit
        Me.lblFundCode = New DevExpress.XtraEditors.LabelControl
        Me.rgTransfer = New DevExpress.XtraEditors.RadioGroup
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.PCWSDetails = New DevExpress.XtraEditors.PanelControl
        Me.picError = New System.Windows.Forms.PictureBox
        Me.CalcWSProfit = New DevExpress.XtraEditors.CalcEdit
        Me.CalcWSSettleValue = New DevExpress.XtraEditors.CalcEdit
        Me.lblWSSettleValue = New DevExpress.XtraEditors.LabelControl
        Me.lblWholeSaleDetails = New DevExpress.XtraEditors.LabelControl
        Me.CalcWSExchgRate = New DevExpress.XtraEditors.CalcEdit
        Me.lblWSProfit = New DevExpress.XtraEditors.LabelControl
        Me.lblWSExchRate = New DevExpress.XtraEditors.LabelControl
        Me.txtWSSignFor = New DevExpress.XtraEditors.TextEdit
        Me.cmbCurrencyCodeFor = New FendarenControls.FendarenLookUpEdit
        Me.chkAutoSettleFor = New System.Windows.Forms.CheckBox
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl
        Me.CalcAmountFor = New DevExpress.XtraEditors.CalcEdit
        Me.calcExchgRateFor = New DevExpress.XtraEditors.CalcEdit
        Me.lblExchRateFor = New DevExpress.XtraEditors.LabelControl
        Me.lblAmountFor = New DevExpress.XtraEditors.LabelControl
        Me.txtSignFor = New DevExpress.XtraEditors.TextEdit
        Me.txtBankAccNoFor = New DevExpress.XtraEditors.TextEdit
        Me.lblBankAccFor = New DevExpress.XtraEditors.LabelControl
        Me.cmbFIFor = New FendarenControls.FendarenLookUpEdit
        Me.lblFIFor = New DevExpress.XtraEditors.LabelControl
        Me.lblCurrencyCodeFor = New DevExpress.XtraEditors.LabelControl
        Me.rgTransferFor = New DevExpress.XtraEditors.RadioGroup
        Me.lblLoss = New DevExpress.XtraEditors.LabelControl
        CType(Me.GcHeaderCurrencyTransfer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GcHeaderCurrencyTransfer.SuspendLayout()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl6.SuspendLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.cmbCycle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpSettleDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpSettleDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTradeDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTradeDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.CalcAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCurrencyCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSign.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBankAccNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rgTransfer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.PCWSDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PCWSDetails.SuspendLayout()
        CType(Me.picError, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcWSProfit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcWSSettleValue.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcWSExchgRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWSSignFor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCurrencyCodeFor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.CalcAmountFor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcExchgRateFor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSignFor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBankAccNoFor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFIFor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rgTransferFor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GcHeaderCurrencyTransfer
        '
        Me.GcHeaderCurrencyTransfer.Controls.Add(Me.PanelControl5)
        Me.GcHeaderCurrencyTransfer.Controls.Add(Me.PanelControl4)
        Me.GcHeaderCurrencyTransfer.Controls.Add(Me.PanelControl1)
        Me.GcHeaderCurrencyTransfer.Controls.Add(Me.PanelControl2)
        Me.GcHeaderCurrencyTransfer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GcHeaderCurrencyTransfer.Location = New System.Drawing.Point(0, 0)
        Me.GcHeaderCurrencyTransfer.Name = "GcHeaderCurrencyTransfer"
        Me.GcHeaderCurrencyTransfer.Size = New System.Drawing.Size(1020, 573)
        Me.GcHeaderCurrencyTransfer.TabIndex = 48
        Me.GcHeaderCurrencyTransfer.Text = "GcHeaderCurrencyTransfer"
        '
        'PanelControl5
        '
        Me.PanelControl5.Controls.Add(Me.PanelControl6)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl5.Location = New System.Drawing.Point(2, 511)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(1016, 60)
        Me.PanelControl5.TabIndex = 50
        '
        'PanelControl6
        '
        Me.PanelControl6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl6.Controls.Add(Me.btnNew)
        Me.PanelControl6.Controls.Add(Me.btnSave)
        Me.PanelControl6.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl6.Location = New System.Drawing.Point(793, 2)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(221, 56)
        Me.PanelControl6.TabIndex = 45
        '
        'btnNew
        '
        Me.btnNew.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnNew.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnNew.Image = My.Resources.Resources.Fendaren_New
        Me.btnNew.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnNew.Location = New System.Drawing.Point(43, 0)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(89, 56)
        Me.btnNew.TabIndex = 45
        Me.btnNew.Text = "btnNew"
        '
        'btnSave
        '
        Me.btnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSave.Image = My.Resources.Resources.Fendaren_Save
        Me.btnSave.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnSave.Location = New System.Drawing.Point(132, 0)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(89, 56)
        Me.btnSave.TabIndex = 46
        Me.btnSave.Text = "btnSave"
        '
        'PanelControl4
        '
        Me.PanelControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl4.Appearance.Options.UseBackColor = True
        Me.PanelControl4.Controls.Add(Me.cmbCycle)
        Me.PanelControl4.Controls.Add(Me.dtpSettleDate)
        Me.PanelControl4.Controls.Add(Me.dtpTradeDate)
        Me.PanelControl4.Controls.Add(Me.lblSettleDate)
        Me.PanelControl4.Controls.Add(Me.LblTradeDate)
        Me.PanelControl4.Controls.Add(Me.lblCycle)
        Me.PanelControl4.Location = New System.Drawing.Point(119, 24)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(703, 84)
        Me.PanelControl4.TabIndex = 49
        '
        'cmbCycle
        '
        Me.cmbCycle.Location = New System.Drawing.Point(312, 7)
        Me.cmbCycle.Name = "cmbCycle"
        Me.cmbCycle.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCycle.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCycle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton})
        Me.cmbCycle.Properties.DropDownRows = 8
        Me.cmbCycle.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbCycle.Properties.HotTrackItems = False
        Me.cmbCycle.Properties.NullText = ""
        Me.cmbCycle.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbCycle.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbCycle.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCycle.Size = New System.Drawing.Size(214, 20)
        ToolTipTitleItem1.Text = "Stock Cycle" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Please select cycle."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.cmbCycle.SuperTip = SuperToolTip1
        Me.cmbCycle.TabIndex = 0
        '
        'dtpSettleDate
        '
        Me.dtpSettleDate.EditValue = Nothing
        Me.dtpSettleDate.Location = New System.Drawing.Point(312, 53)
        Me.dtpSettleDate.Name = "dtpSettleDate"
        Me.dtpSettleDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpSettleDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpSettleDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpSettleDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.dtpSettleDate.Size = New System.Drawing.Size(214, 20)
        ToolTipTitleItem2.Text = "Settlement Date"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Please select Settlement Date."
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.dtpSettleDate.SuperTip = SuperToolTip2
        Me.dtpSettleDate.TabIndex = 2
        '
        'dtpTradeDate
        '
        Me.dtpTradeDate.EditValue = Nothing
        Me.dtpTradeDate.Location = New System.Drawing.Point(312, 29)
        Me.dtpTradeDate.Name = "dtpTradeDate"
        Me.dtpTradeDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpTradeDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpTradeDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpTradeDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.dtpTradeDate.Size = New System.Drawing.Size(214, 20)
        ToolTipTitleItem3.Text = "Trade Date"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Please select Trade Date."
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.dtpTradeDate.SuperTip = SuperToolTip3
        Me.dtpTradeDate.TabIndex = 1
        '
        'lblSettleDate
        '
        Me.lblSettleDate.Location = New System.Drawing.Point(160, 56)
        Me.lblSettleDate.Name = "lblSettleDate"
        Me.lblSettleDate.Size = New System.Drawing.Size(61, 13)
        Me.lblSettleDate.TabIndex = 15
        Me.lblSettleDate.Text = "lblSettleDate"
        '
        'LblTradeDate
        '
        Me.LblTradeDate.Location = New System.Drawing.Point(160, 33)
        Me.LblTradeDate.Name = "LblTradeDate"
        Me.LblTradeDate.Size = New System.Drawing.Size(64, 13)
        Me.LblTradeDate.TabIndex = 14
        Me.LblTradeDate.Text = "LblTradeDate"
        '
        'lblCycle
        '
        Me.lblCycle.Location = New System.Drawing.Point(160, 10)
        Me.lblCycle.Name = "lblCycle"
        Me.lblCycle.Size = New System.Drawing.Size(36, 13)
        Me.lblCycle.TabIndex = 13
        Me.lblCycle.Text = "lblCycle"
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.Controls.Add(Me.CalcAmount)
        Me.PanelControl1.Controls.Add(Me.cmbCurrencyCode)
        Me.PanelControl1.Controls.Add(Me.chkAutoSettle)
        Me.PanelControl1.Controls.Add(Me.rtbRemarks)
        Me.PanelControl1.Controls.Add(Me.lblRemarks)
        Me.PanelControl1.Controls.Add(Me.txtSign)
        Me.PanelControl1.Controls.Add(Me.lblAmount)
        Me.PanelControl1.Controls.Add(Me.txtBankAccNo)
        Me.PanelControl1.Controls.Add(Me.lblBankAcc)
        Me.PanelControl1.Controls.Add(Me.cmbFI)
        Me.PanelControl1.Controls.Add(Me.lblFI)
        Me.PanelControl1.Controls.Add(Me.lblCurrencyCode)
        Me.PanelControl1.Controls.Add(Me.cmbFundCode)
        Me.PanelControl1.Controls.Add(Me.lblFundCode)
        Me.PanelControl1.Controls.Add(Me.rgTransfer)
        Me.PanelControl1.Location = New System.Drawing.Point(8, 114)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(496, 364)
        Me.PanelControl1.TabIndex = 48
        '
        'CalcAmount
        '
        Me.CalcAmount.Location = New System.Drawing.Point(181, 164)
        Me.CalcAmount.Name = "CalcAmount"
        Me.CalcAmount.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcAmount.Properties.Appearance.Options.UseBackColor = True
        Me.CalcAmount.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcAmount.Properties.DisplayFormat.FormatString = "##,###,##0;(##,###,##0)"
        Me.CalcAmount.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcAmount.Properties.Mask.EditMask = "n2"
        Me.CalcAmount.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CalcAmount.Size = New System.Drawing.Size(194, 20)
        ToolTipTitleItem4.Text = "Quantity"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Please key in the quantity"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.CalcAmount.SuperTip = SuperToolTip4
        Me.CalcAmount.TabIndex = 82
        '
        'cmbCurrencyCode
        '
        Me.cmbCurrencyCode.Location = New System.Drawing.Point(151, 81)
        Me.cmbCurrencyCode.Name = "cmbCurrencyCode"
        Me.cmbCurrencyCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCurrencyCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCurrencyCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton})
        Me.cmbCurrencyCode.Properties.DropDownRows = 8
        Me.cmbCurrencyCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbCurrencyCode.Properties.HotTrackItems = False
        Me.cmbCurrencyCode.Properties.NullText = ""
        Me.cmbCurrencyCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbCurrencyCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbCurrencyCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCurrencyCode.Size = New System.Drawing.Size(276, 20)
        ToolTipTitleItem5.Text = "Currency Code"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Please select Currency Code."
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.cmbCurrencyCode.SuperTip = SuperToolTip5
        Me.cmbCurrencyCode.TabIndex = 5
        '
        'chkAutoSettle
        '
        Me.chkAutoSettle.AutoSize = True
        Me.chkAutoSettle.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chkAutoSettle.Checked = True
        Me.chkAutoSettle.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAutoSettle.Location = New System.Drawing.Point(36, 336)
        Me.chkAutoSettle.Name = "chkAutoSettle"
        Me.chkAutoSettle.Size = New System.Drawing.Size(93, 17)
        Me.chkAutoSettle.TabIndex = 75
        Me.chkAutoSettle.Text = "chkAutoSettle"
        Me.chkAutoSettle.UseVisualStyleBackColor = False
        '
        'rtbRemarks
        '
        Me.rtbRemarks.Location = New System.Drawing.Point(151, 190)
        Me.rtbRemarks.Name = "rtbRemarks"
        Me.rtbRemarks.Size = New System.Drawing.Size(244, 55)
        Me.rtbRemarks.TabIndex = 9
        Me.rtbRemarks.Text = ""
        '
        'lblRemarks
        '
        Me.lblRemarks.Location = New System.Drawing.Point(24, 190)
        Me.lblRemarks.Name = "lblRemarks"
        Me.lblRemarks.Size = New System.Drawing.Size(51, 13)
        Me.lblRemarks.TabIndex = 66
        Me.lblRemarks.Text = "lblRemarks"
        '
        'txtSign
        '
        Me.txtSign.EditValue = "+"
        Me.txtSign.Enabled = False
        Me.txtSign.Location = New System.Drawing.Point(151, 161)
        Me.txtSign.Name = "txtSign"
        Me.txtSign.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtSign.Properties.Appearance.Options.UseBackColor = True
        Me.txtSign.Properties.ReadOnly = True
        Me.txtSign.Size = New System.Drawing.Size(24, 20)
        Me.txtSign.TabIndex = 65
        '
        'lblAmount
        '
        Me.lblAmount.Location = New System.Drawing.Point(23, 164)
        Me.lblAmount.Name = "lblAmount"
        Me.lblAmount.Size = New System.Drawing.Size(47, 13)
        Me.lblAmount.TabIndex = 63
        Me.lblAmount.Text = "lblAmount"
        '
        'txtBankAccNo
        '
        Me.txtBankAccNo.Location = New System.Drawing.Point(151, 135)
        Me.txtBankAccNo.Name = "txtBankAccNo"
        Me.txtBankAccNo.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtBankAccNo.Properties.Appearance.Options.UseBackColor = True
        Me.txtBankAccNo.Properties.ReadOnly = True
        Me.txtBankAccNo.Size = New System.Drawing.Size(276, 20)
        ToolTipTitleItem6.Text = "Bank Account Number"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Bank account number will be display automatically."
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.txtBankAccNo.SuperTip = SuperToolTip6
        Me.txtBankAccNo.TabIndex = 7
        '
        'lblBankAcc
        '
        Me.lblBankAcc.Location = New System.Drawing.Point(23, 138)
        Me.lblBankAcc.Name = "lblBankAcc"
        Me.lblBankAcc.Size = New System.Drawing.Size(50, 13)
        Me.lblBankAcc.TabIndex = 61
        Me.lblBankAcc.Text = "lblBankAcc"
        '
        'cmbFI
        '
        Me.cmbFI.Location = New System.Drawing.Point(151, 107)
        Me.cmbFI.Name = "cmbFI"
        Me.cmbFI.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFI.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFI.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton})
        Me.cmbFI.Properties.DropDownRows = 8
        Me.cmbFI.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFI.Properties.HotTrackItems = False
        Me.cmbFI.Properties.NullText = ""
        Me.cmbFI.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbFI.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFI.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFI.Size = New System.Drawing.Size(276, 20)
        ToolTipTitleItem7.Text = "Bank/Financial Institution"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Please select Bank/Financial Institution."
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.cmbFI.SuperTip = SuperToolTip7
        Me.cmbFI.TabIndex = 6
        '
        'lblFI
        '
        Me.lblFI.Location = New System.Drawing.Point(23, 110)
        Me.lblFI.Name = "lblFI"
        Me.lblFI.Size = New System.Drawing.Size(20, 13)
        Me.lblFI.TabIndex = 59
        Me.lblFI.Text = "lblFI"
        '
        'lblCurrencyCode
        '
        Me.lblCurrencyCode.Location = New System.Drawing.Point(23, 84)
        Me.lblCurrencyCode.Name = "lblCurrencyCode"
        Me.lblCurrencyCode.Size = New System.Drawing.Size(79, 13)
        Me.lblCurrencyCode.TabIndex = 56
        Me.lblCurrencyCode.Text = "lblCurrencyCode"
        '
        'cmbFundCode
        '
        Me.cmbFundCode.Location = New System.Drawing.Point(151, 55)
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFundCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton})
        Me.cmbFundCode.Properties.DropDownRows = 8
        Me.cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFundCode.Properties.HotTrackItems = False
        Me.cmbFundCode.Properties.NullText = ""
        Me.cmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.Size = New System.Drawing.Size(276, 20)
        ToolTipTitleItem8.Text = "Fund Code"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "Please select Fund Code." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip8.Items.Add(ToolTipTitleItem8)
        SuperToolTip8.Items.Add(ToolTipItem8)
        Me.cmbFundCode.SuperTip = SuperToolTip8
        Me.cmbFundCode.TabIndex = 4
        '
        'lblFundCode
        '
        Me.lblFundCode.Location = New System.Drawing.Point(23, 58)
        Me.lblFundCode.Name = "lblFundCode"
        Me.lblFundCode.Size = New System.Drawing.Size(59, 13)
        Me.lblFundCode.TabIndex = 54
        Me.lblFundCode.Text = "lblFundCode"
        '
        'rgTransfer
        '
        Me.rgTransfer.EditValue = False
        Me.rgTransfer.Location = New System.Drawing.Point(18, 5)
        Me.rgTransfer.Name = "rgTransfer"
        Me.rgTransfer.Properties.AccessibleName = ""
        Me.rgTransfer.Properties.AccessibleRole = System.Windows.Forms.AccessibleRole.ButtonDropDownGrid
        Me.rgTransfer.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.rgTransfer.Properties.Appearance.Options.UseBackColor = True
        Me.rgTransfer.Properties.Columns = 2
        Me.rgTransfer.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(False, "Injection"), New DevExpress.XtraEditors.Controls.RadioGroupItem(True, "Withdrawal")})
        Me.rgTransfer.Size = New System.Drawing.Size(453, 33)
        ToolTipTitleItem9.Text = "Cash Transaction Type"
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = "Please select Cash Transaction Type: - " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Injection or" & _
    " Withdrawal"
        SuperToolTip9.Items.Add(ToolTipTitleItem9)
        SuperToolTip9.Items.Add(ToolTipItem9)
        Me.rgTransfer.SuperTip = SuperToolTip9
        Me.rgTransfer.TabIndex = 3
        '
        'PanelControl2
        '
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.Controls.Add(Me.PCWSDetails)
        Me.PanelControl2.Controls.Add(Me.cmbCurrencyCodeFor)
        Me.PanelControl2.Controls.Add(Me.chkAutoSettleFor)
        Me.PanelControl2.Controls.Add(Me.PanelControl3)
        Me.PanelControl2.Controls.Add(Me.txtBankAccNoFor)
        Me.PanelControl2.Controls.Add(Me.lblBankAccFor)
        Me.PanelControl2.Controls.Add(Me.cmbFIFor)
        Me.PanelControl2.Controls.Add(Me.lblFIFor)
        Me.PanelControl2.Controls.Add(Me.lblCurrencyCodeFor)
        Me.PanelControl2.Controls.Add(Me.rgTransferFor)
        Me.PanelControl2.Location = New System.Drawing.Point(510, 114)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(502, 364)
        Me.PanelControl2.TabIndex = 44
        '
        'PCWSDetails
        '
        Me.PCWSDetails.Appearance.BackColor = System.Drawing.Color.White
        Me.PCWSDetails.Appearance.Options.UseBackColor = True
        Me.PCWSDetails.Controls.Add(Me.lblLoss)
        Me.PCWSDetails.Controls.Add(Me.picError)
        Me.PCWSDetails.Controls.Add(Me.CalcWSProfit)
        Me.PCWSDetails.Controls.Add(Me.CalcWSSettleValue)
        Me.PCWSDetails.Controls.Add(Me.lblWSSettleValue)
        Me.PCWSDetails.Controls.Add(Me.lblWholeSaleDetails)
        Me.PCWSDetails.Controls.Add(Me.CalcWSExchgRate)
        Me.PCWSDetails.Controls.Add(Me.lblWSProfit)
        Me.PCWSDetails.Controls.Add(Me.lblWSExchRate)
        Me.PCWSDetails.Controls.Add(Me.txtWSSignFor)
        Me.PCWSDetails.Location = New System.Drawing.Point(28, 138)
        Me.PCWSDetails.Name = "PCWSDetails"
        Me.PCWSDetails.Size = New System.Drawing.Size(434, 115)
        Me.PCWSDetails.TabIndex = 82
        '
        'picError
        '
        Me.picError.BackColor = System.Drawing.Color.White
        Me.picError.Image = My.Resources.Resources.Fendaren_Cancel
        Me.picError.Location = New System.Drawing.Point(378, 77)
        Me.picError.Name = "picError"
        Me.picError.Size = New System.Drawing.Size(34, 31)
        Me.picError.TabIndex = 92
        Me.picError.TabStop = False
        Me.picError.Visible = False
        '
        'CalcWSProfit
        '
        Me.CalcWSProfit.Enabled = False
        Me.CalcWSProfit.Location = New System.Drawing.Point(156, 78)
        Me.CalcWSProfit.Name = "CalcWSProfit"
        Me.CalcWSProfit.Properties.Appearance.BackColor = System.Drawing.Color.LightSalmon
        Me.CalcWSProfit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CalcWSProfit.Properties.Appearance.Options.UseBackColor = True
        Me.CalcWSProfit.Properties.Appearance.Options.UseFont = True
        Me.CalcWSProfit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcWSProfit.Properties.DisplayFormat.FormatString = "##,###,##0;(##,###,##0)"
        Me.CalcWSProfit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcWSProfit.Properties.Mask.EditMask = "n2"
        Me.CalcWSProfit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CalcWSProfit.Size = New System.Drawing.Size(216, 20)
        ToolTipTitleItem10.Text = "Quantity"
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = "Please key in the quantity"
        SuperToolTip10.Items.Add(ToolTipTitleItem10)
        SuperToolTip10.Items.Add(ToolTipItem10)
        Me.CalcWSProfit.SuperTip = SuperToolTip10
        Me.CalcWSProfit.TabIndex = 91
        '
        'CalcWSSettleValue
        '
        Me.CalcWSSettleValue.Location = New System.Drawing.Point(187, 49)
        Me.CalcWSSettleValue.Name = "CalcWSSettleValue"
        Me.CalcWSSettleValue.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcWSSettleValue.Properties.Appearance.Options.UseBackColor = True
        Me.CalcWSSettleValue.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcWSSettleValue.Properties.DisplayFormat.FormatString = "##,###,##0;(##,###,##0)"
        Me.CalcWSSettleValue.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcWSSettleValue.Properties.Mask.EditMask = "n2"
        Me.CalcWSSettleValue.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CalcWSSettleValue.Size = New System.Drawing.Size(185, 20)
        ToolTipTitleItem11.Text = "Quantity"
        ToolTipItem11.LeftIndent = 6
        ToolTipItem11.Text = "Please key in the quantity"
        SuperToolTip11.Items.Add(ToolTipTitleItem11)
        SuperToolTip11.Items.Add(ToolTipItem11)
        Me.CalcWSSettleValue.SuperTip = SuperToolTip11
        Me.CalcWSSettleValue.TabIndex = 51
        '
        'lblWSSettleValue
        '
        Me.lblWSSettleValue.Location = New System.Drawing.Point(13, 54)
        Me.lblWSSettleValue.Name = "lblWSSettleValue"
        Me.lblWSSettleValue.Size = New System.Drawing.Size(80, 13)
        Me.lblWSSettleValue.TabIndex = 90
        Me.lblWSSettleValue.Text = "lblWSSettleValue"
        '
        'lblWholeSaleDetails
        '
        Me.lblWholeSaleDetails.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWholeSaleDetails.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblWholeSaleDetails.Location = New System.Drawing.Point(14, 2)
        Me.lblWholeSaleDetails.Name = "lblWholeSaleDetails"
        Me.lblWholeSaleDetails.Size = New System.Drawing.Size(103, 13)
        Me.lblWholeSaleDetails.TabIndex = 89
        Me.lblWholeSaleDetails.Text = "Wholesale Details:"
        '
        'CalcWSExchgRate
        '
        Me.CalcWSExchgRate.Location = New System.Drawing.Point(158, 21)
        Me.CalcWSExchgRate.Name = "CalcWSExchgRate"
        Me.CalcWSExchgRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcWSExchgRate.Properties.Appearance.Options.UseBackColor = True
        Me.CalcWSExchgRate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcWSExchgRate.Properties.Mask.EditMask = "n12"
        Me.CalcWSExchgRate.Properties.Precision = 12
        Me.CalcWSExchgRate.Size = New System.Drawing.Size(152, 20)
        ToolTipTitleItem12.Text = "Exchange  Rate"
        ToolTipItem12.LeftIndent = 6
        ToolTipItem12.Text = "Please Enter Exchange  Rate."
        SuperToolTip12.Items.Add(ToolTipTitleItem12)
        SuperToolTip12.Items.Add(ToolTipItem12)
        Me.CalcWSExchgRate.SuperTip = SuperToolTip12
        Me.CalcWSExchgRate.TabIndex = 84
        '
        'lblWSProfit
        '
        Me.lblWSProfit.Location = New System.Drawing.Point(13, 85)
        Me.lblWSProfit.Name = "lblWSProfit"
        Me.lblWSProfit.Size = New System.Drawing.Size(52, 13)
        Me.lblWSProfit.TabIndex = 87
        Me.lblWSProfit.Text = "lblWSProfit"
        '
        'lblWSExchRate
        '
        Me.lblWSExchRate.Location = New System.Drawing.Point(13, 24)
        Me.lblWSExchRate.Name = "lblWSExchRate"
        Me.lblWSExchRate.Size = New System.Drawing.Size(72, 13)
        Me.lblWSExchRate.TabIndex = 85
        Me.lblWSExchRate.Text = "lblWSExchRate"
        '
        'txtWSSignFor
        '
        Me.txtWSSignFor.EditValue = "+"
        Me.txtWSSignFor.Enabled = False
        Me.txtWSSignFor.Location = New System.Drawing.Point(157, 47)
        Me.txtWSSignFor.Name = "txtWSSignFor"
        Me.txtWSSignFor.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtWSSignFor.Properties.Appearance.Options.UseBackColor = True
        Me.txtWSSignFor.Properties.ReadOnly = True
        Me.txtWSSignFor.Size = New System.Drawing.Size(24, 20)
        Me.txtWSSignFor.TabIndex = 88
        '
        'cmbCurrencyCodeFor
        '
        Me.cmbCurrencyCodeFor.Location = New System.Drawing.Point(184, 55)
        Me.cmbCurrencyCodeFor.Name = "cmbCurrencyCodeFor"
        Me.cmbCurrencyCodeFor.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCurrencyCodeFor.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCurrencyCodeFor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton})
        Me.cmbCurrencyCodeFor.Properties.DropDownRows = 8
        Me.cmbCurrencyCodeFor.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbCurrencyCodeFor.Properties.HotTrackItems = False
        Me.cmbCurrencyCodeFor.Properties.NullText = ""
        Me.cmbCurrencyCodeFor.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbCurrencyCodeFor.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbCurrencyCodeFor.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCurrencyCodeFor.Size = New System.Drawing.Size(276, 20)
        ToolTipTitleItem13.Text = "Currency Code"
        ToolTipItem13.LeftIndent = 6
        ToolTipItem13.Text = "Please select Currency Code."
        SuperToolTip13.Items.Add(ToolTipTitleItem13)
        SuperToolTip13.Items.Add(ToolTipItem13)
        Me.cmbCurrencyCodeFor.SuperTip = SuperToolTip13
        Me.cmbCurrencyCodeFor.TabIndex = 11
        '
        'chkAutoSettleFor
        '
        Me.chkAutoSettleFor.AutoSize = True
        Me.chkAutoSettleFor.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chkAutoSettleFor.Checked = True
        Me.chkAutoSettleFor.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAutoSettleFor.Location = New System.Drawing.Point(31, 336)
        Me.chkAutoSettleFor.Name = "chkAutoSettleFor"
        Me.chkAutoSettleFor.Size = New System.Drawing.Size(109, 17)
        Me.chkAutoSettleFor.TabIndex = 83
        Me.chkAutoSettleFor.Text = "chkAutoSettleFor"
        Me.chkAutoSettleFor.UseVisualStyleBackColor = False
        '
        'PanelControl3
        '
        Me.PanelControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl3.Appearance.Options.UseBackColor = True
        Me.PanelControl3.Controls.Add(Me.CalcAmountFor)
        Me.PanelControl3.Controls.Add(Me.calcExchgRateFor)
        Me.PanelControl3.Controls.Add(Me.lblExchRateFor)
        Me.PanelControl3.Controls.Add(Me.lblAmountFor)
        Me.PanelControl3.Controls.Add(Me.txtSignFor)
        Me.PanelControl3.Location = New System.Drawing.Point(28, 259)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(434, 73)
        Me.PanelControl3.TabIndex = 81
        '
        'CalcAmountFor
        '
        Me.CalcAmountFor.Location = New System.Drawing.Point(187, 40)
        Me.CalcAmountFor.Name = "CalcAmountFor"
        Me.CalcAmountFor.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcAmountFor.Properties.Appearance.Options.UseBackColor = True
        Me.CalcAmountFor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcAmountFor.Properties.DisplayFormat.FormatString = "##,###,##0;(##,###,##0)"
        Me.CalcAmountFor.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcAmountFor.Properties.Mask.EditMask = "n2"
        Me.CalcAmountFor.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CalcAmountFor.Size = New System.Drawing.Size(185, 20)
        ToolTipTitleItem14.Text = "Quantity"
        ToolTipItem14.LeftIndent = 6
        ToolTipItem14.Text = "Please key in the quantity"
        SuperToolTip14.Items.Add(ToolTipTitleItem14)
        SuperToolTip14.Items.Add(ToolTipItem14)
        Me.CalcAmountFor.SuperTip = SuperToolTip14
        Me.CalcAmountFor.TabIndex = 81
        '
        'calcExchgRateFor
        '
        Me.calcExchgRateFor.Location = New System.Drawing.Point(158, 11)
        Me.calcExchgRateFor.Name = "calcExchgRateFor"
        Me.calcExchgRateFor.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcExchgRateFor.Properties.Appearance.Options.UseBackColor = True
        Me.calcExchgRateFor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcExchgRateFor.Properties.Mask.EditMask = "n12"
        Me.calcExchgRateFor.Properties.Precision = 12
        Me.calcExchgRateFor.Size = New System.Drawing.Size(152, 20)
        ToolTipTitleItem15.Text = "Exchange  Rate"
        ToolTipItem15.LeftIndent = 6
        ToolTipItem15.Text = "Please Enter Exchange  Rate."
        SuperToolTip15.Items.Add(ToolTipTitleItem15)
        SuperToolTip15.Items.Add(ToolTipItem15)
        Me.calcExchgRateFor.SuperTip = SuperToolTip15
        Me.calcExchgRateFor.TabIndex = 79
        '
        'lblExchRateFor
        '
        Me.lblExchRateFor.Location = New System.Drawing.Point(11, 14)
        Me.lblExchRateFor.Name = "lblExchRateFor"
        Me.lblExchRateFor.Size = New System.Drawing.Size(72, 13)
        Me.lblExchRateFor.TabIndex = 80
        Me.lblExchRateFor.Text = "lblExchRateFor"
        '
        'lblAmountFor
        '
        Me.lblAmountFor.Location = New System.Drawing.Point(13, 43)
        Me.lblAmountFor.Name = "lblAmountFor"
        Me.lblAmountFor.Size = New System.Drawing.Size(63, 13)
        Me.lblAmountFor.TabIndex = 77
        Me.lblAmountFor.Text = "lblAmountFor"
        '
        'txtSignFor
        '
        Me.txtSignFor.EditValue = "+"
        Me.txtSignFor.Enabled = False
        Me.txtSignFor.Location = New System.Drawing.Point(158, 40)
        Me.txtSignFor.Name = "txtSignFor"
        Me.txtSignFor.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtSignFor.Properties.Appearance.Options.UseBackColor = True
        Me.txtSignFor.Properties.ReadOnly = True
        Me.txtSignFor.Size = New System.Drawing.Size(24, 20)
        Me.txtSignFor.TabIndex = 78
        '
        'txtBankAccNoFor
        '
        Me.txtBankAccNoFor.Location = New System.Drawing.Point(184, 109)
        Me.txtBankAccNoFor.Name = "txtBankAccNoFor"
        Me.txtBankAccNoFor.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtBankAccNoFor.Properties.Appearance.Options.UseBackColor = True
        Me.txtBankAccNoFor.Properties.ReadOnly = True
        Me.txtBankAccNoFor.Size = New System.Drawing.Size(276, 20)
        ToolTipTitleItem16.Text = "Bank Account Number"
        ToolTipItem16.LeftIndent = 6
        ToolTipItem16.Text = "Bank account number will be display automatically."
        SuperToolTip16.Items.Add(ToolTipTitleItem16)
        SuperToolTip16.Items.Add(ToolTipItem16)
        Me.txtBankAccNoFor.SuperTip = SuperToolTip16
        Me.txtBankAccNoFor.TabIndex = 13
        '
        'lblBankAccFor
        '
        Me.lblBankAccFor.Location = New System.Drawing.Point(28, 112)
        Me.lblBankAccFor.Name = "lblBankAccFor"
        Me.lblBankAccFor.Size = New System.Drawing.Size(66, 13)
        Me.lblBankAccFor.TabIndex = 71
        Me.lblBankAccFor.Text = "lblBankAccFor"
        '
        'cmbFIFor
        '
        Me.cmbFIFor.Location = New System.Drawing.Point(184, 81)
        Me.cmbFIFor.Name = "cmbFIFor"
        Me.cmbFIFor.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFIFor.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFIFor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton})
        Me.cmbFIFor.Properties.DropDownRows = 8
        Me.cmbFIFor.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFIFor.Properties.HotTrackItems = False
        Me.cmbFIFor.Properties.NullText = ""
        Me.cmbFIFor.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbFIFor.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFIFor.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFIFor.Size = New System.Drawing.Size(276, 20)
        ToolTipTitleItem17.Text = "Bank/Financial Institution"
        ToolTipItem17.LeftIndent = 6
        ToolTipItem17.Text = "Please select Bank/Financial Institution."
        SuperToolTip17.Items.Add(ToolTipTitleItem17)
        SuperToolTip17.Items.Add(ToolTipItem17)
        Me.cmbFIFor.SuperTip = SuperToolTip17
        Me.cmbFIFor.TabIndex = 12
        '
        'lblFIFor
        '
        Me.lblFIFor.Location = New System.Drawing.Point(28, 84)
        Me.lblFIFor.Name = "lblFIFor"
        Me.lblFIFor.Size = New System.Drawing.Size(20, 13)
        Me.lblFIFor.TabIndex = 69
        Me.lblFIFor.Text = "lblFI"
        '
        'lblCurrencyCodeFor
        '
        Me.lblCurrencyCodeFor.Location = New System.Drawing.Point(28, 58)
        Me.lblCurrencyCodeFor.Name = "lblCurrencyCodeFor"
        Me.lblCurrencyCodeFor.Size = New System.Drawing.Size(95, 13)
        Me.lblCurrencyCodeFor.TabIndex = 66
        Me.lblCurrencyCodeFor.Text = "lblCurrencyCodeFor"
        '
        'rgTransferFor
        '
        Me.rgTransferFor.EditValue = False
        Me.rgTransferFor.Location = New System.Drawing.Point(23, 5)
        Me.rgTransferFor.Name = "rgTransferFor"
        Me.rgTransferFor.Properties.AccessibleName = ""
        Me.rgTransferFor.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.rgTransferFor.Properties.Appearance.Options.UseBackColor = True
        Me.rgTransferFor.Properties.Columns = 2
        Me.rgTransferFor.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(False, "Injection"), New DevExpress.XtraEditors.Controls.RadioGroupItem(True, "Withdrawal")})
        Me.rgTransferFor.Size = New System.Drawing.Size(453, 33)
        ToolTipTitleItem18.Text = "Cash Transaction Type"
        ToolTipItem18.LeftIndent = 6
        ToolTipItem18.Text = "Please select Cash Transaction Type: - " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Injection or" & _
    " Withdrawal"
        SuperToolTip18.Items.Add(ToolTipTitleItem18)
        SuperToolTip18.Items.Add(ToolTipItem18)
        Me.rgTransferFor.SuperTip = SuperToolTip18
        Me.rgTransferFor.TabIndex = 10
        '
        'lblLoss
        '
        Me.lblLoss.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoss.Appearance.ForeColor = System.Drawing.Color.Red
        Me.lblLoss.Location = New System.Drawing.Point(158, 99)
        Me.lblLoss.Name = "lblLoss"
        Me.lblLoss.Size = New System.Drawing.Size(97, 13)
        Me.lblLoss.TabIndex = 93
        Me.lblLoss.Text = "You make a loss !"
        Me.lblLoss.Visible = False
        '
        'UCRPCashCurrencyTransfer
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GcHeaderCurrencyTransfer)
        Me.Name = "UCRPCashCurrencyTransfer"
        Me.Size = New System.Drawing.Size(1020, 573)
        CType(Me.GcHeaderCurrencyTransfer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GcHeaderCurrencyTransfer.ResumeLayout(False)
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl6.ResumeLayout(False)
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        Me.PanelControl4.PerformLayout()
        CType(Me.cmbCycle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpSettleDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpSettleDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpTradeDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpTradeDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.CalcAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCurrencyCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSign.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBankAccNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rgTransfer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.PCWSDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PCWSDetails.ResumeLayout(False)
        Me.PCWSDetails.PerformLayout()
        CType(Me.picError, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcWSProfit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcWSSettleValue.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcWSExchgRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWSSignFor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCurrencyCodeFor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.PanelControl3.PerformLayout()
        CType(Me.CalcAmountFor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcExchgRateFor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSignFor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBankAccNoFor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFIFor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rgTransferFor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GcHeaderCurrencyTransfer As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmbCycle As FendarenControls.FendarenLookUpEdit
    Friend WithEvents dtpSettleDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtpTradeDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblSettleDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblTradeDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCycle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmbCurrencyCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents chkAutoSettle As System.Windows.Forms.CheckBox
    Friend WithEvents rtbRemarks As System.Windows.Forms.RichTextBox
    Friend WithEvents lblRemarks As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSign As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblAmount As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtBankAccNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblBankAcc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbFI As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblFI As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCurrencyCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblFundCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents rgTransfer As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmbCurrencyCodeFor As FendarenControls.FendarenLookUpEdit
    Friend WithEvents chkAutoSettleFor As System.Windows.Forms.CheckBox
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblAmountFor As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSignFor As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtBankAccNoFor As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblBankAccFor As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbFIFor As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblFIFor As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCurrencyCodeFor As DevExpress.XtraEditors.LabelControl
    Friend WithEvents rgTransferFor As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents PanelControl6 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnNew As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblWSProfit As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtWSSignFor As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CalcWSExchgRate As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents lblWSExchRate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PCWSDetails As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblWholeSaleDetails As DevExpress.XtraEditors.LabelControl
    Friend WithEvents calcExchgRateFor As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents lblExchRateFor As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblWSSettleValue As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CalcAmount As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents CalcWSSettleValue As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents CalcAmountFor As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents CalcWSProfit As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents picError As System.Windows.Forms.PictureBox
    Friend WithEvents lblLoss As DevExpress.XtraEditors.LabelControl

End Class
