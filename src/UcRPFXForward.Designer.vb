<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcRPFXForward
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
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip12 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem12 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip13 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem13 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.GcHeaderFX = New DevExpress.XtraEditors.GroupControl()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.chkSaveToOrder = New DevExpress.XtraEditors.CheckEdit()
        Me.dtpSpotDate = New DevExpress.XtraEditors.DateEdit()
        Me.dtpTradeDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblSettleDate = New DevExpress.XtraEditors.LabelControl()
        Me.LblTradeDate = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.pcProfit = New DevExpress.XtraEditors.PanelControl()
        Me.lblProfit = New DevExpress.XtraEditors.LabelControl()
        Me.CalcWSProfit = New DevExpress.XtraEditors.CalcEdit()
        Me.picError = New System.Windows.Forms.PictureBox()
        Me.pcRetail = New DevExpress.XtraEditors.PanelControl()
        Me.lblRetail = New DevExpress.XtraEditors.LabelControl()
        Me.CalcRetailAmt1 = New DevExpress.XtraEditors.CalcEdit()
        Me.CalcRetailAmt2 = New DevExpress.XtraEditors.CalcEdit()
        Me.CalcRetailRate = New DevExpress.XtraEditors.CalcEdit()
        Me.pcWSAmt = New DevExpress.XtraEditors.PanelControl()
        Me.CalcWSAmt1 = New DevExpress.XtraEditors.CalcEdit()
        Me.CalcWSRate = New DevExpress.XtraEditors.CalcEdit()
        Me.CalcWSAmt2 = New DevExpress.XtraEditors.CalcEdit()
        Me.lblWSSettleValue = New DevExpress.XtraEditors.LabelControl()
        Me.chkForward = New DevExpress.XtraEditors.CheckEdit()
        Me.lblCur2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblCur1 = New DevExpress.XtraEditors.LabelControl()
        Me.rgTransaction = New DevExpress.XtraEditors.RadioGroup()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.txtCshCP = New DevExpress.XtraEditors.TextEdit()
        Me.txtCurr = New DevExpress.XtraEditors.TextEdit()
        Me.txtCurr1 = New DevExpress.XtraEditors.TextEdit()
        Me.lblStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.txtCurr2 = New DevExpress.XtraEditors.TextEdit()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblExchRate = New DevExpress.XtraEditors.LabelControl()
        Me.cmbFI = New FendarenControls.FendarenLookUpEdit()
        Me.lblCounterParty = New DevExpress.XtraEditors.LabelControl()
        Me.cmbCurr2 = New FendarenControls.FendarenLookUpEdit()
        Me.cmbCurr1 = New FendarenControls.FendarenLookUpEdit()
        Me.pcForward = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.lblBankBuySell = New DevExpress.XtraEditors.LabelControl()
        Me.rtbRemarks = New System.Windows.Forms.RichTextBox()
        Me.lblRemarks = New DevExpress.XtraEditors.LabelControl()
        Me.cmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblClientCode = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl()
        Me.btnEdit = New DevExpress.XtraEditors.SimpleButton()
        Me.btnNew = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.GcHeaderFX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GcHeaderFX.SuspendLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.chkSaveToOrder.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpSpotDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpSpotDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTradeDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.pcProfit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pcProfit.SuspendLayout()
        CType(Me.CalcWSProfit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picError, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcRetail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pcRetail.SuspendLayout()
        CType(Me.CalcRetailAmt1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcRetailAmt2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcRetailRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcWSAmt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pcWSAmt.SuspendLayout()
        CType(Me.CalcWSAmt1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcWSRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcWSAmt2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkForward.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rgTransaction.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.txtCshCP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCurr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCurr1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCurr2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCurr2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCurr1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcForward, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pcForward.SuspendLayout()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl6.SuspendLayout()
        Me.SuspendLayout()
        '
        'GcHeaderFX
        '
        Me.GcHeaderFX.Controls.Add(Me.PanelControl4)
        Me.GcHeaderFX.Controls.Add(Me.PanelControl1)
        Me.GcHeaderFX.Controls.Add(Me.PanelControl5)
        Me.GcHeaderFX.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GcHeaderFX.Location = New System.Drawing.Point(0, 0)
        Me.GcHeaderFX.Name = "GcHeaderFX"
        Me.GcHeaderFX.Size = New System.Drawing.Size(923, 653)
        Me.GcHeaderFX.TabIndex = 50
        Me.GcHeaderFX.Text = "GcHeaderFX"
        '
        'PanelControl4
        '
        Me.PanelControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl4.Appearance.Options.UseBackColor = True
        Me.PanelControl4.Controls.Add(Me.chkSaveToOrder)
        Me.PanelControl4.Controls.Add(Me.dtpSpotDate)
        Me.PanelControl4.Controls.Add(Me.dtpTradeDate)
        Me.PanelControl4.Controls.Add(Me.lblSettleDate)
        Me.PanelControl4.Controls.Add(Me.LblTradeDate)
        Me.PanelControl4.Location = New System.Drawing.Point(12, 29)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(905, 80)
        Me.PanelControl4.TabIndex = 50
        '
        'chkSaveToOrder
        '
        Me.chkSaveToOrder.EditValue = True
        Me.chkSaveToOrder.Location = New System.Drawing.Point(23, 5)
        Me.chkSaveToOrder.Name = "chkSaveToOrder"
        Me.chkSaveToOrder.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chkSaveToOrder.Properties.Appearance.Options.UseBackColor = True
        Me.chkSaveToOrder.Properties.Caption = "chkSaveToOrder"
        Me.chkSaveToOrder.Size = New System.Drawing.Size(106, 19)
        Me.chkSaveToOrder.TabIndex = 106
        '
        'dtpSpotDate
        '
        Me.dtpSpotDate.EditValue = Nothing
        Me.dtpSpotDate.Location = New System.Drawing.Point(335, 44)
        Me.dtpSpotDate.Name = "dtpSpotDate"
        Me.dtpSpotDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpSpotDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpSpotDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpSpotDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpSpotDate.Size = New System.Drawing.Size(214, 20)
        ToolTipTitleItem1.Text = "Spot Date"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Please select Spot Date."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.dtpSpotDate.SuperTip = SuperToolTip1
        Me.dtpSpotDate.TabIndex = 2
        '
        'dtpTradeDate
        '
        Me.dtpTradeDate.EditValue = Nothing
        Me.dtpTradeDate.Location = New System.Drawing.Point(335, 20)
        Me.dtpTradeDate.Name = "dtpTradeDate"
        Me.dtpTradeDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpTradeDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpTradeDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpTradeDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpTradeDate.Size = New System.Drawing.Size(214, 20)
        ToolTipTitleItem2.Text = "Trade Date"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Please select Trade Date."
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.dtpTradeDate.SuperTip = SuperToolTip2
        Me.dtpTradeDate.TabIndex = 1
        '
        'lblSettleDate
        '
        Me.lblSettleDate.Location = New System.Drawing.Point(223, 47)
        Me.lblSettleDate.Name = "lblSettleDate"
        Me.lblSettleDate.Size = New System.Drawing.Size(61, 13)
        Me.lblSettleDate.TabIndex = 201
        Me.lblSettleDate.Text = "lblSettleDate"
        '
        'LblTradeDate
        '
        Me.LblTradeDate.Location = New System.Drawing.Point(223, 24)
        Me.LblTradeDate.Name = "LblTradeDate"
        Me.LblTradeDate.Size = New System.Drawing.Size(64, 13)
        Me.LblTradeDate.TabIndex = 200
        Me.LblTradeDate.Text = "LblTradeDate"
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.Controls.Add(Me.pcProfit)
        Me.PanelControl1.Controls.Add(Me.pcRetail)
        Me.PanelControl1.Controls.Add(Me.pcWSAmt)
        Me.PanelControl1.Controls.Add(Me.chkForward)
        Me.PanelControl1.Controls.Add(Me.lblCur2)
        Me.PanelControl1.Controls.Add(Me.lblCur1)
        Me.PanelControl1.Controls.Add(Me.rgTransaction)
        Me.PanelControl1.Controls.Add(Me.PanelControl3)
        Me.PanelControl1.Controls.Add(Me.lblExchRate)
        Me.PanelControl1.Controls.Add(Me.cmbFI)
        Me.PanelControl1.Controls.Add(Me.lblCounterParty)
        Me.PanelControl1.Controls.Add(Me.cmbCurr2)
        Me.PanelControl1.Controls.Add(Me.cmbCurr1)
        Me.PanelControl1.Controls.Add(Me.pcForward)
        Me.PanelControl1.Controls.Add(Me.lblBankBuySell)
        Me.PanelControl1.Controls.Add(Me.rtbRemarks)
        Me.PanelControl1.Controls.Add(Me.lblRemarks)
        Me.PanelControl1.Controls.Add(Me.cmbFundCode)
        Me.PanelControl1.Controls.Add(Me.lblClientCode)
        Me.PanelControl1.Location = New System.Drawing.Point(12, 115)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(905, 468)
        Me.PanelControl1.TabIndex = 51
        '
        'pcProfit
        '
        Me.pcProfit.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pcProfit.Appearance.Options.UseBackColor = True
        Me.pcProfit.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pcProfit.Controls.Add(Me.lblProfit)
        Me.pcProfit.Controls.Add(Me.CalcWSProfit)
        Me.pcProfit.Controls.Add(Me.picError)
        Me.pcProfit.Location = New System.Drawing.Point(5, 220)
        Me.pcProfit.Name = "pcProfit"
        Me.pcProfit.Size = New System.Drawing.Size(895, 39)
        Me.pcProfit.TabIndex = 133210
        '
        'lblProfit
        '
        Me.lblProfit.Location = New System.Drawing.Point(4, 8)
        Me.lblProfit.Name = "lblProfit"
        Me.lblProfit.Size = New System.Drawing.Size(36, 13)
        Me.lblProfit.TabIndex = 133210
        Me.lblProfit.Text = "lblProfit"
        '
        'CalcWSProfit
        '
        Me.CalcWSProfit.Enabled = False
        Me.CalcWSProfit.Location = New System.Drawing.Point(394, 5)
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
        Me.CalcWSProfit.Size = New System.Drawing.Size(219, 20)
        ToolTipTitleItem3.Text = "Profit"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Profit will be display automatically."
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.CalcWSProfit.SuperTip = SuperToolTip3
        Me.CalcWSProfit.TabIndex = 13
        '
        'picError
        '
        Me.picError.BackColor = System.Drawing.Color.White
        Me.picError.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Cancel
        Me.picError.Location = New System.Drawing.Point(619, 1)
        Me.picError.Name = "picError"
        Me.picError.Size = New System.Drawing.Size(34, 31)
        Me.picError.TabIndex = 92
        Me.picError.TabStop = False
        Me.picError.Visible = False
        '
        'pcRetail
        '
        Me.pcRetail.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pcRetail.Appearance.Options.UseBackColor = True
        Me.pcRetail.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pcRetail.Controls.Add(Me.lblRetail)
        Me.pcRetail.Controls.Add(Me.CalcRetailAmt1)
        Me.pcRetail.Controls.Add(Me.CalcRetailAmt2)
        Me.pcRetail.Controls.Add(Me.CalcRetailRate)
        Me.pcRetail.Location = New System.Drawing.Point(5, 190)
        Me.pcRetail.Name = "pcRetail"
        Me.pcRetail.Size = New System.Drawing.Size(895, 29)
        Me.pcRetail.TabIndex = 133209
        '
        'lblRetail
        '
        Me.lblRetail.Location = New System.Drawing.Point(4, 6)
        Me.lblRetail.Name = "lblRetail"
        Me.lblRetail.Size = New System.Drawing.Size(37, 13)
        Me.lblRetail.TabIndex = 133210
        Me.lblRetail.Text = "lblRetail"
        '
        'CalcRetailAmt1
        '
        Me.CalcRetailAmt1.Location = New System.Drawing.Point(152, 3)
        Me.CalcRetailAmt1.Name = "CalcRetailAmt1"
        Me.CalcRetailAmt1.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcRetailAmt1.Properties.Appearance.Options.UseBackColor = True
        Me.CalcRetailAmt1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcRetailAmt1.Properties.DisplayFormat.FormatString = "##,###,##0;(##,###,##0)"
        Me.CalcRetailAmt1.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcRetailAmt1.Properties.Mask.EditMask = "n2"
        Me.CalcRetailAmt1.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CalcRetailAmt1.Size = New System.Drawing.Size(219, 20)
        ToolTipTitleItem4.Text = "Amount"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Please key in Amount."
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.CalcRetailAmt1.SuperTip = SuperToolTip4
        Me.CalcRetailAmt1.TabIndex = 11
        '
        'CalcRetailAmt2
        '
        Me.CalcRetailAmt2.Location = New System.Drawing.Point(394, 3)
        Me.CalcRetailAmt2.Name = "CalcRetailAmt2"
        Me.CalcRetailAmt2.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcRetailAmt2.Properties.Appearance.Options.UseBackColor = True
        Me.CalcRetailAmt2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcRetailAmt2.Properties.DisplayFormat.FormatString = "##,###,##0;(##,###,##0)"
        Me.CalcRetailAmt2.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcRetailAmt2.Properties.Mask.EditMask = "n2"
        Me.CalcRetailAmt2.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CalcRetailAmt2.Size = New System.Drawing.Size(219, 20)
        ToolTipTitleItem5.Text = "Calculated Amount"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Calculated Amount will be display automatically."
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.CalcRetailAmt2.SuperTip = SuperToolTip5
        Me.CalcRetailAmt2.TabIndex = 12
        '
        'CalcRetailRate
        '
        Me.CalcRetailRate.Location = New System.Drawing.Point(659, 3)
        Me.CalcRetailRate.Name = "CalcRetailRate"
        Me.CalcRetailRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcRetailRate.Properties.Appearance.Options.UseBackColor = True
        Me.CalcRetailRate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcRetailRate.Properties.Mask.EditMask = "n12"
        Me.CalcRetailRate.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CalcRetailRate.Properties.Precision = 12
        Me.CalcRetailRate.ShowToolTips = False
        Me.CalcRetailRate.Size = New System.Drawing.Size(219, 20)
        ToolTipTitleItem6.Text = "Foreign Exchange Rate"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Please key in Foreign Exchange Rate."
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.CalcRetailRate.SuperTip = SuperToolTip6
        Me.CalcRetailRate.TabIndex = 13
        '
        'pcWSAmt
        '
        Me.pcWSAmt.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pcWSAmt.Appearance.Options.UseBackColor = True
        Me.pcWSAmt.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pcWSAmt.Controls.Add(Me.CalcWSAmt1)
        Me.pcWSAmt.Controls.Add(Me.CalcWSRate)
        Me.pcWSAmt.Controls.Add(Me.CalcWSAmt2)
        Me.pcWSAmt.Controls.Add(Me.lblWSSettleValue)
        Me.pcWSAmt.Location = New System.Drawing.Point(5, 158)
        Me.pcWSAmt.Name = "pcWSAmt"
        Me.pcWSAmt.Size = New System.Drawing.Size(895, 30)
        Me.pcWSAmt.TabIndex = 133206
        '
        'CalcWSAmt1
        '
        Me.CalcWSAmt1.Location = New System.Drawing.Point(152, 6)
        Me.CalcWSAmt1.Name = "CalcWSAmt1"
        Me.CalcWSAmt1.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcWSAmt1.Properties.Appearance.Options.UseBackColor = True
        Me.CalcWSAmt1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcWSAmt1.Properties.DisplayFormat.FormatString = "##,###,##0;(##,###,##0)"
        Me.CalcWSAmt1.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcWSAmt1.Properties.Mask.EditMask = "n2"
        Me.CalcWSAmt1.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CalcWSAmt1.Size = New System.Drawing.Size(219, 20)
        ToolTipTitleItem7.Text = "Amount"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Please key in Amount."
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.CalcWSAmt1.SuperTip = SuperToolTip7
        Me.CalcWSAmt1.TabIndex = 8
        '
        'CalcWSRate
        '
        Me.CalcWSRate.Location = New System.Drawing.Point(659, 6)
        Me.CalcWSRate.Name = "CalcWSRate"
        Me.CalcWSRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcWSRate.Properties.Appearance.Options.UseBackColor = True
        Me.CalcWSRate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcWSRate.Properties.Mask.EditMask = "n12"
        Me.CalcWSRate.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CalcWSRate.Properties.Precision = 12
        Me.CalcWSRate.Size = New System.Drawing.Size(219, 20)
        ToolTipTitleItem8.Text = "Wholesale Exchange  Rate"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "Please Enter Wholesale Exchange  Rate."
        SuperToolTip8.Items.Add(ToolTipTitleItem8)
        SuperToolTip8.Items.Add(ToolTipItem8)
        Me.CalcWSRate.SuperTip = SuperToolTip8
        Me.CalcWSRate.TabIndex = 10
        '
        'CalcWSAmt2
        '
        Me.CalcWSAmt2.Location = New System.Drawing.Point(394, 6)
        Me.CalcWSAmt2.Name = "CalcWSAmt2"
        Me.CalcWSAmt2.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcWSAmt2.Properties.Appearance.Options.UseBackColor = True
        Me.CalcWSAmt2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcWSAmt2.Properties.DisplayFormat.FormatString = "##,###,##0;(##,###,##0)"
        Me.CalcWSAmt2.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcWSAmt2.Properties.Mask.EditMask = "n2"
        Me.CalcWSAmt2.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CalcWSAmt2.Size = New System.Drawing.Size(219, 20)
        ToolTipTitleItem9.Text = "Wholesale Settle Value"
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = "Wholesale Settle Value will be display automatically."
        SuperToolTip9.Items.Add(ToolTipTitleItem9)
        SuperToolTip9.Items.Add(ToolTipItem9)
        Me.CalcWSAmt2.SuperTip = SuperToolTip9
        Me.CalcWSAmt2.TabIndex = 9
        '
        'lblWSSettleValue
        '
        Me.lblWSSettleValue.Location = New System.Drawing.Point(4, 9)
        Me.lblWSSettleValue.Name = "lblWSSettleValue"
        Me.lblWSSettleValue.Size = New System.Drawing.Size(80, 13)
        Me.lblWSSettleValue.TabIndex = 90
        Me.lblWSSettleValue.Text = "lblWSSettleValue"
        '
        'chkForward
        '
        Me.chkForward.EditValue = True
        Me.chkForward.Location = New System.Drawing.Point(23, 383)
        Me.chkForward.Name = "chkForward"
        Me.chkForward.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chkForward.Properties.Appearance.Options.UseBackColor = True
        Me.chkForward.Properties.Caption = "chkForward"
        Me.chkForward.Size = New System.Drawing.Size(129, 19)
        Me.chkForward.TabIndex = 133310
        '
        'lblCur2
        '
        Me.lblCur2.Location = New System.Drawing.Point(421, 115)
        Me.lblCur2.Name = "lblCur2"
        Me.lblCur2.Size = New System.Drawing.Size(33, 13)
        Me.lblCur2.TabIndex = 133205
        Me.lblCur2.Text = "lblCur2"
        '
        'lblCur1
        '
        Me.lblCur1.Location = New System.Drawing.Point(178, 115)
        Me.lblCur1.Name = "lblCur1"
        Me.lblCur1.Size = New System.Drawing.Size(33, 13)
        Me.lblCur1.TabIndex = 133204
        Me.lblCur1.Text = "lblCur1"
        '
        'rgTransaction
        '
        Me.rgTransaction.EditValue = False
        Me.rgTransaction.Location = New System.Drawing.Point(9, 69)
        Me.rgTransaction.Name = "rgTransaction"
        Me.rgTransaction.Properties.AccessibleRole = System.Windows.Forms.AccessibleRole.ButtonDropDownGrid
        Me.rgTransaction.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.rgTransaction.Properties.Appearance.Options.UseBackColor = True
        Me.rgTransaction.Properties.Columns = 2
        Me.rgTransaction.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(False, "Buy"), New DevExpress.XtraEditors.Controls.RadioGroupItem(True, "Sell")})
        Me.rgTransaction.Size = New System.Drawing.Size(609, 33)
        Me.rgTransaction.TabIndex = 5
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.txtCshCP)
        Me.PanelControl3.Controls.Add(Me.txtCurr)
        Me.PanelControl3.Controls.Add(Me.txtCurr1)
        Me.PanelControl3.Controls.Add(Me.lblStockCode)
        Me.PanelControl3.Controls.Add(Me.txtCurr2)
        Me.PanelControl3.Controls.Add(Me.Label3)
        Me.PanelControl3.Controls.Add(Me.Label1)
        Me.PanelControl3.Controls.Add(Me.Label2)
        Me.PanelControl3.Location = New System.Drawing.Point(9, 331)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(367, 33)
        Me.PanelControl3.TabIndex = 121
        '
        'txtCshCP
        '
        Me.txtCshCP.Enabled = False
        Me.txtCshCP.Location = New System.Drawing.Point(295, 6)
        Me.txtCshCP.Name = "txtCshCP"
        Me.txtCshCP.Size = New System.Drawing.Size(50, 20)
        Me.txtCshCP.TabIndex = 133204
        '
        'txtCurr
        '
        Me.txtCurr.Enabled = False
        Me.txtCurr.Location = New System.Drawing.Point(93, 6)
        Me.txtCurr.Name = "txtCurr"
        Me.txtCurr.Size = New System.Drawing.Size(50, 20)
        Me.txtCurr.TabIndex = 133204
        '
        'txtCurr1
        '
        Me.txtCurr1.Enabled = False
        Me.txtCurr1.Location = New System.Drawing.Point(160, 6)
        Me.txtCurr1.Name = "txtCurr1"
        Me.txtCurr1.Size = New System.Drawing.Size(50, 20)
        Me.txtCurr1.TabIndex = 133205
        '
        'lblStockCode
        '
        Me.lblStockCode.Location = New System.Drawing.Point(16, 9)
        Me.lblStockCode.Name = "lblStockCode"
        Me.lblStockCode.Size = New System.Drawing.Size(61, 13)
        Me.lblStockCode.TabIndex = 107
        Me.lblStockCode.Text = "lblStockCode"
        '
        'txtCurr2
        '
        Me.txtCurr2.Enabled = False
        Me.txtCurr2.Location = New System.Drawing.Point(229, 6)
        Me.txtCurr2.Name = "txtCurr2"
        Me.txtCurr2.Size = New System.Drawing.Size(50, 20)
        Me.txtCurr2.TabIndex = 133206
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(138, 7)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(27, 20)
        Me.Label3.TabIndex = 110
        Me.Label3.Text = "*"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(205, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(27, 20)
        Me.Label1.TabIndex = 108
        Me.Label1.Text = "*"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(274, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(27, 20)
        Me.Label2.TabIndex = 109
        Me.Label2.Text = "*"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblExchRate
        '
        Me.lblExchRate.Location = New System.Drawing.Point(730, 115)
        Me.lblExchRate.Name = "lblExchRate"
        Me.lblExchRate.Size = New System.Drawing.Size(56, 13)
        Me.lblExchRate.TabIndex = 133
        Me.lblExchRate.Text = "lblExchRate"
        '
        'cmbFI
        '
        Me.cmbFI.Location = New System.Drawing.Point(157, 37)
        Me.cmbFI.Name = "cmbFI"
        Me.cmbFI.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFI.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFI.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbFI.Properties.DropDownRows = 8
        Me.cmbFI.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbFI.Properties.HotTrackItems = False
        Me.cmbFI.Properties.NullText = ""
        Me.cmbFI.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbFI.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFI.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFI.Size = New System.Drawing.Size(219, 20)
        ToolTipTitleItem10.Text = "Bank/Financial Institution"
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = "Please select Bank/Financial Institution."
        SuperToolTip10.Items.Add(ToolTipTitleItem10)
        SuperToolTip10.Items.Add(ToolTipItem10)
        Me.cmbFI.SuperTip = SuperToolTip10
        Me.cmbFI.TabIndex = 4
        '
        'lblCounterParty
        '
        Me.lblCounterParty.Location = New System.Drawing.Point(9, 40)
        Me.lblCounterParty.Name = "lblCounterParty"
        Me.lblCounterParty.Size = New System.Drawing.Size(75, 13)
        Me.lblCounterParty.TabIndex = 133203
        Me.lblCounterParty.Text = "lblCounterParty"
        '
        'cmbCurr2
        '
        Me.cmbCurr2.Location = New System.Drawing.Point(399, 134)
        Me.cmbCurr2.Name = "cmbCurr2"
        Me.cmbCurr2.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCurr2.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCurr2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbCurr2.Properties.DropDownRows = 8
        Me.cmbCurr2.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbCurr2.Properties.HotTrackItems = False
        Me.cmbCurr2.Properties.NullText = ""
        Me.cmbCurr2.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbCurr2.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbCurr2.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCurr2.Size = New System.Drawing.Size(110, 20)
        ToolTipTitleItem11.Text = "Currency Code"
        ToolTipItem11.LeftIndent = 6
        ToolTipItem11.Text = "Please select Currency Code." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip11.Items.Add(ToolTipTitleItem11)
        SuperToolTip11.Items.Add(ToolTipItem11)
        Me.cmbCurr2.SuperTip = SuperToolTip11
        Me.cmbCurr2.TabIndex = 7
        '
        'cmbCurr1
        '
        Me.cmbCurr1.Location = New System.Drawing.Point(157, 134)
        Me.cmbCurr1.Name = "cmbCurr1"
        Me.cmbCurr1.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCurr1.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCurr1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbCurr1.Properties.DropDownRows = 8
        Me.cmbCurr1.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbCurr1.Properties.HotTrackItems = False
        Me.cmbCurr1.Properties.NullText = ""
        Me.cmbCurr1.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbCurr1.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbCurr1.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCurr1.Size = New System.Drawing.Size(110, 20)
        ToolTipTitleItem12.Text = " Currency Code"
        ToolTipItem12.LeftIndent = 6
        ToolTipItem12.Text = "Please select Currency Code." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip12.Items.Add(ToolTipTitleItem12)
        SuperToolTip12.Items.Add(ToolTipItem12)
        Me.cmbCurr1.SuperTip = SuperToolTip12
        Me.cmbCurr1.TabIndex = 6
        '
        'pcForward
        '
        Me.pcForward.Controls.Add(Me.LabelControl5)
        Me.pcForward.Controls.Add(Me.LabelControl2)
        Me.pcForward.Controls.Add(Me.LabelControl1)
        Me.pcForward.Location = New System.Drawing.Point(9, 373)
        Me.pcForward.Name = "pcForward"
        Me.pcForward.Size = New System.Drawing.Size(876, 93)
        Me.pcForward.TabIndex = 133211
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(164, 40)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(67, 13)
        Me.LabelControl5.TabIndex = 22
        Me.LabelControl5.Text = "Forward Point"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(164, 63)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(66, 13)
        Me.LabelControl2.TabIndex = 23
        Me.LabelControl2.Text = "Forward Rate"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(164, 16)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(66, 13)
        Me.LabelControl1.TabIndex = 21
        Me.LabelControl1.Text = "Forward Date"
        '
        'lblBankBuySell
        '
        Me.lblBankBuySell.Location = New System.Drawing.Point(9, 137)
        Me.lblBankBuySell.Name = "lblBankBuySell"
        Me.lblBankBuySell.Size = New System.Drawing.Size(67, 13)
        Me.lblBankBuySell.TabIndex = 204
        Me.lblBankBuySell.Text = "lblBankBuySell"
        '
        'rtbRemarks
        '
        Me.rtbRemarks.Location = New System.Drawing.Point(157, 267)
        Me.rtbRemarks.Name = "rtbRemarks"
        Me.rtbRemarks.Size = New System.Drawing.Size(255, 55)
        Me.rtbRemarks.TabIndex = 1333212
        Me.rtbRemarks.Text = ""
        '
        'lblRemarks
        '
        Me.lblRemarks.Location = New System.Drawing.Point(9, 270)
        Me.lblRemarks.Name = "lblRemarks"
        Me.lblRemarks.Size = New System.Drawing.Size(51, 13)
        Me.lblRemarks.TabIndex = 133211
        Me.lblRemarks.Text = "lblRemarks"
        '
        'cmbFundCode
        '
        Me.cmbFundCode.Location = New System.Drawing.Point(157, 12)
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFundCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbFundCode.Properties.DropDownRows = 8
        Me.cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbFundCode.Properties.HotTrackItems = False
        Me.cmbFundCode.Properties.NullText = ""
        Me.cmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.Size = New System.Drawing.Size(219, 20)
        ToolTipTitleItem13.Text = "Fund Code"
        ToolTipItem13.LeftIndent = 6
        ToolTipItem13.Text = "Please select Fund Code." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip13.Items.Add(ToolTipTitleItem13)
        SuperToolTip13.Items.Add(ToolTipItem13)
        Me.cmbFundCode.SuperTip = SuperToolTip13
        Me.cmbFundCode.TabIndex = 3
        '
        'lblClientCode
        '
        Me.lblClientCode.Location = New System.Drawing.Point(9, 15)
        Me.lblClientCode.Name = "lblClientCode"
        Me.lblClientCode.Size = New System.Drawing.Size(62, 13)
        Me.lblClientCode.TabIndex = 202
        Me.lblClientCode.Text = "lblClientCode"
        '
        'PanelControl5
        '
        Me.PanelControl5.Controls.Add(Me.PanelControl6)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl5.Location = New System.Drawing.Point(2, 589)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(919, 62)
        Me.PanelControl5.TabIndex = 52
        '
        'PanelControl6
        '
        Me.PanelControl6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl6.Controls.Add(Me.btnEdit)
        Me.PanelControl6.Controls.Add(Me.btnNew)
        Me.PanelControl6.Controls.Add(Me.btnSave)
        Me.PanelControl6.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl6.Location = New System.Drawing.Point(604, 2)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(313, 58)
        Me.PanelControl6.TabIndex = 52
        '
        'btnEdit
        '
        Me.btnEdit.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnEdit.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnEdit.Image = Global.ObreRo.My.Resources.Resources.Edit
        Me.btnEdit.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnEdit.Location = New System.Drawing.Point(46, 0)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(89, 58)
        Me.btnEdit.TabIndex = 32
        Me.btnEdit.Text = "btnEdit"
        '
        'btnNew
        '
        Me.btnNew.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnNew.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnNew.Image = Global.ObreRo.My.Resources.Resources.Fendaren_New
        Me.btnNew.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnNew.Location = New System.Drawing.Point(135, 0)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(89, 58)
        Me.btnNew.TabIndex = 31
        Me.btnNew.Text = "btnNew"
        '
        'btnSave
        '
        Me.btnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSave.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Save
        Me.btnSave.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSave.Location = New System.Drawing.Point(224, 0)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(89, 58)
        Me.btnSave.TabIndex = 30
        Me.btnSave.Text = "btnSave"
        '
        'UcRPFXForward
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GcHeaderFX)
        Me.Name = "UcRPFXForward"
        Me.Size = New System.Drawing.Size(923, 653)
        CType(Me.GcHeaderFX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GcHeaderFX.ResumeLayout(False)
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        Me.PanelControl4.PerformLayout()
        CType(Me.chkSaveToOrder.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpSpotDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpSpotDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpTradeDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.pcProfit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pcProfit.ResumeLayout(False)
        Me.pcProfit.PerformLayout()
        CType(Me.CalcWSProfit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picError, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcRetail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pcRetail.ResumeLayout(False)
        Me.pcRetail.PerformLayout()
        CType(Me.CalcRetailAmt1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcRetailAmt2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcRetailRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcWSAmt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pcWSAmt.ResumeLayout(False)
        Me.pcWSAmt.PerformLayout()
        CType(Me.CalcWSAmt1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcWSRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcWSAmt2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkForward.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rgTransaction.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.PanelControl3.PerformLayout()
        CType(Me.txtCshCP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCurr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCurr1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCurr2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCurr2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCurr1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcForward, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pcForward.ResumeLayout(False)
        Me.pcForward.PerformLayout()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GcHeaderFX As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents chkSaveToOrder As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents dtpSpotDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtpTradeDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblSettleDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblTradeDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pcProfit As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblProfit As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CalcWSProfit As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents picError As PictureBox
    Friend WithEvents pcRetail As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblRetail As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CalcRetailAmt1 As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents CalcRetailAmt2 As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents CalcRetailRate As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents pcWSAmt As DevExpress.XtraEditors.PanelControl
    Friend WithEvents CalcWSAmt1 As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents CalcWSRate As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents CalcWSAmt2 As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents lblWSSettleValue As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkForward As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblCur2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCur1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents rgTransaction As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtCshCP As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCurr As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCurr1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblStockCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCurr2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents lblExchRate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbFI As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblCounterParty As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbCurr2 As FendarenControls.FendarenLookUpEdit
    Friend WithEvents cmbCurr1 As FendarenControls.FendarenLookUpEdit
    Friend WithEvents pcForward As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblBankBuySell As DevExpress.XtraEditors.LabelControl
    Friend WithEvents rtbRemarks As RichTextBox
    Friend WithEvents lblRemarks As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblClientCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl6 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnEdit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNew As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
End Class
