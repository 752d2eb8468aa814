<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class UcRLLoanTransaction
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
        Me.grpTranType = New DevExpress.XtraEditors.GroupControl()
        Me.NavBarControl1 = New DevExpress.XtraNavBar.NavBarControl()
        Me.nvgTranType = New DevExpress.XtraNavBar.NavBarGroup()
        Me.nbDrawdown = New DevExpress.XtraNavBar.NavBarItem()
        Me.nbPymtInstallment = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarSeparatorItem1 = New DevExpress.XtraNavBar.NavBarSeparatorItem()
        Me.nbIntCapitalise = New DevExpress.XtraNavBar.NavBarItem()
        Me.nbTerminate = New DevExpress.XtraNavBar.NavBarItem()
        Me.nbMaturity = New DevExpress.XtraNavBar.NavBarItem()
        Me.nbCancellation = New DevExpress.XtraNavBar.NavBarItem()
        Me.nvgTranEdit = New DevExpress.XtraNavBar.NavBarGroup()
        Me.nbEditTran = New DevExpress.XtraNavBar.NavBarItem()
        Me.nbReverseTran = New DevExpress.XtraNavBar.NavBarItem()
        Me.PanelButtons = New DevExpress.XtraEditors.PanelControl()
        Me.btnHolding = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.btnClear = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.grpOthers = New DevExpress.XtraEditors.GroupControl()
        Me.PanelRemarks = New DevExpress.XtraEditors.PanelControl()
        Me.lblRemarks = New DevExpress.XtraEditors.LabelControl()
        Me.mmRemarks = New DevExpress.XtraEditors.MemoEdit()
        Me.PanelPayDate = New DevExpress.XtraEditors.PanelControl()
        Me.lblLPD = New DevExpress.XtraEditors.LabelControl()
        Me.lblNPD = New DevExpress.XtraEditors.LabelControl()
        Me.dtpLPD = New DevExpress.XtraEditors.DateEdit()
        Me.dtpNPD = New DevExpress.XtraEditors.DateEdit()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.grpAmount = New DevExpress.XtraEditors.GroupControl()
        Me.PanelProceed = New DevExpress.XtraEditors.PanelControl()
        Me.lblExRate = New DevExpress.XtraEditors.LabelControl()
        Me.calcSCNetProceed = New DevExpress.XtraEditors.CalcEdit()
        Me.calcExRate = New DevExpress.XtraEditors.CalcEdit()
        Me.lblSCNetProceed = New DevExpress.XtraEditors.LabelControl()
        Me.PanelPenalty = New DevExpress.XtraEditors.PanelControl()
        Me.lblPenaltyRate = New DevExpress.XtraEditors.LabelControl()
        Me.calcPenaltyAmt = New DevExpress.XtraEditors.CalcEdit()
        Me.lblPenaltyAmt = New DevExpress.XtraEditors.LabelControl()
        Me.calcPenaltyRate = New DevExpress.XtraEditors.CalcEdit()
        Me.PanelInterest = New DevExpress.XtraEditors.PanelControl()
        Me.lblIntRate = New DevExpress.XtraEditors.LabelControl()
        Me.calcInterestAmt = New DevExpress.XtraEditors.CalcEdit()
        Me.calcIntRate = New DevExpress.XtraEditors.CalcEdit()
        Me.lblInterestAmt = New DevExpress.XtraEditors.LabelControl()
        Me.PanelPrincipal = New DevExpress.XtraEditors.PanelControl()
        Me.calcPrincipalAmt = New DevExpress.XtraEditors.CalcEdit()
        Me.lblExpenses = New DevExpress.XtraEditors.LabelControl()
        Me.lblPrincipalAmt = New DevExpress.XtraEditors.LabelControl()
        Me.calcExpenses = New DevExpress.XtraEditors.CalcEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.grpTranDetails = New DevExpress.XtraEditors.GroupControl()
        Me.PanelBasicInfo = New DevExpress.XtraEditors.PanelControl()
        Me.grpRelatedInfo = New DevExpress.XtraEditors.GroupControl()
        Me.lblOS = New DevExpress.XtraEditors.LabelControl()
        Me.lblEvtID = New DevExpress.XtraEditors.LabelControl()
        Me.lblTranType = New DevExpress.XtraEditors.LabelControl()
        Me.lblTrnType = New DevExpress.XtraEditors.LabelControl()
        Me.lblPrincipalOS = New DevExpress.XtraEditors.LabelControl()
        Me.lblEventID = New DevExpress.XtraEditors.LabelControl()
        Me.lblTradeDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpSettleDate = New DevExpress.XtraEditors.DateEdit()
        Me.dtpTradeDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblFundCode = New DevExpress.XtraEditors.LabelControl()
        Me.lblSettleDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblAccDate = New DevExpress.XtraEditors.LabelControl()
        Me.cmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblLoanAccCode = New DevExpress.XtraEditors.LabelControl()
        Me.dtpAccDate = New DevExpress.XtraEditors.DateEdit()
        Me.cmbLoanAccCode = New FendarenControls.FendarenLookUpEdit()
        Me.txtCurrCode = New DevExpress.XtraEditors.TextEdit()
        Me.lblCurrencyCode = New DevExpress.XtraEditors.LabelControl()
        Me.grpLoanAccInfo = New DevExpress.XtraEditors.GroupControl()
        Me.lblIntPlus = New DevExpress.XtraEditors.LabelControl()
        Me.lblBenchmark = New DevExpress.XtraEditors.LabelControl()
        Me.lblIntType = New DevExpress.XtraEditors.LabelControl()
        Me.lblIntTypeDesc = New DevExpress.XtraEditors.LabelControl()
        Me.lblIntPlusDesc = New DevExpress.XtraEditors.LabelControl()
        Me.lblBenchmarkDesc = New DevExpress.XtraEditors.LabelControl()
        CType(Me.grpTranType, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpTranType.SuspendLayout()
        CType(Me.NavBarControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelButtons, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelButtons.SuspendLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        Me.XtraScrollableControl1.SuspendLayout()
        CType(Me.grpOthers, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpOthers.SuspendLayout()
        CType(Me.PanelRemarks, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelRemarks.SuspendLayout()
        CType(Me.mmRemarks.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelPayDate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelPayDate.SuspendLayout()
        CType(Me.dtpLPD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpLPD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpNPD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpNPD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpAmount.SuspendLayout()
        CType(Me.PanelProceed, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelProceed.SuspendLayout()
        CType(Me.calcSCNetProceed.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcExRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelPenalty, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelPenalty.SuspendLayout()
        CType(Me.calcPenaltyAmt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcPenaltyRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelInterest, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelInterest.SuspendLayout()
        CType(Me.calcInterestAmt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcIntRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelPrincipal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelPrincipal.SuspendLayout()
        CType(Me.calcPrincipalAmt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcExpenses.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpTranDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpTranDetails.SuspendLayout()
        CType(Me.PanelBasicInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBasicInfo.SuspendLayout()
        CType(Me.grpRelatedInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpRelatedInfo.SuspendLayout()
        CType(Me.dtpSettleDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpSettleDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTradeDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpAccDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbLoanAccCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCurrCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpLoanAccInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpLoanAccInfo.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpTranType
        '
        Me.grpTranType.Controls.Add(Me.NavBarControl1)
        Me.grpTranType.Dock = System.Windows.Forms.DockStyle.Left
        Me.grpTranType.Location = New System.Drawing.Point(0, 0)
        Me.grpTranType.LookAndFeel.SkinName = "Office 2010 Black"
        Me.grpTranType.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grpTranType.Name = "grpTranType"
        Me.grpTranType.Size = New System.Drawing.Size(200, 602)
        Me.grpTranType.TabIndex = 2
        Me.grpTranType.Text = "grpTranType"
        '
        'NavBarControl1
        '
        Me.NavBarControl1.ActiveGroup = Me.nvgTranType
        Me.NavBarControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavBarControl1.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.nvgTranType, Me.nvgTranEdit})
        Me.NavBarControl1.Items.AddRange(New DevExpress.XtraNavBar.NavBarItem() {Me.nbDrawdown, Me.nbPymtInstallment, Me.NavBarSeparatorItem1, Me.nbTerminate, Me.nbMaturity, Me.nbCancellation, Me.nbIntCapitalise, Me.nbEditTran, Me.nbReverseTran})
        Me.NavBarControl1.Location = New System.Drawing.Point(2, 21)
        Me.NavBarControl1.Name = "NavBarControl1"
        Me.NavBarControl1.OptionsNavPane.ExpandedWidth = 196
        Me.NavBarControl1.Size = New System.Drawing.Size(196, 579)
        Me.NavBarControl1.TabIndex = 195
        Me.NavBarControl1.Text = "NavBarControl1"
        Me.NavBarControl1.View = New DevExpress.XtraNavBar.ViewInfo.StandardSkinExplorerBarViewInfoRegistrator("Office 2013")
        '
        'nvgTranType
        '
        Me.nvgTranType.Caption = "New Loan Transaction"
        Me.nvgTranType.Expanded = True
        Me.nvgTranType.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.LargeIconsText
        Me.nvgTranType.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.nbDrawdown), New DevExpress.XtraNavBar.NavBarItemLink(Me.nbPymtInstallment), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarSeparatorItem1), New DevExpress.XtraNavBar.NavBarItemLink(Me.nbIntCapitalise), New DevExpress.XtraNavBar.NavBarItemLink(Me.nbTerminate), New DevExpress.XtraNavBar.NavBarItemLink(Me.nbMaturity), New DevExpress.XtraNavBar.NavBarItemLink(Me.nbCancellation)})
        Me.nvgTranType.Name = "nvgTranType"
        '
        'nbDrawdown
        '
        Me.nbDrawdown.Caption = "Drawdown"
        Me.nbDrawdown.Name = "nbDrawdown"
        Me.nbDrawdown.SmallImage = My.Resources.Resources.Cash
        Me.nbDrawdown.Tag = "LD"
        '
        'nbPymtInstallment
        '
        Me.nbPymtInstallment.Caption = "Payment Installment"
        Me.nbPymtInstallment.Name = "nbPymtInstallment"
        Me.nbPymtInstallment.SmallImage = My.Resources.Resources.ExpensePayment
        Me.nbPymtInstallment.Tag = "LP"
        '
        'NavBarSeparatorItem1
        '
        Me.NavBarSeparatorItem1.CanDrag = False
        Me.NavBarSeparatorItem1.Enabled = False
        Me.NavBarSeparatorItem1.Hint = Nothing
        Me.NavBarSeparatorItem1.LargeImageIndex = 0
        Me.NavBarSeparatorItem1.LargeImageSize = New System.Drawing.Size(0, 0)
        Me.NavBarSeparatorItem1.Name = "NavBarSeparatorItem1"
        Me.NavBarSeparatorItem1.SmallImageIndex = 0
        Me.NavBarSeparatorItem1.SmallImageSize = New System.Drawing.Size(0, 0)
        '
        'nbIntCapitalise
        '
        Me.nbIntCapitalise.Caption = "Interest Capitalise"
        Me.nbIntCapitalise.Name = "nbIntCapitalise"
        Me.nbIntCapitalise.SmallImage = My.Resources.Resources.IncomeAdjustment
        Me.nbIntCapitalise.Tag = "LK"
        '
        'nbTerminate
        '
        Me.nbTerminate.Caption = "Early Termination"
        Me.nbTerminate.Name = "nbTerminate"
        Me.nbTerminate.SmallImage = My.Resources.Resources.Delete
        Me.nbTerminate.Tag = "LT"
        '
        'nbMaturity
        '
        Me.nbMaturity.Caption = "Maturity"
        Me.nbMaturity.Name = "nbMaturity"
        Me.nbMaturity.SmallImage = My.Resources.Resources.ExitApp
        Me.nbMaturity.Tag = "LM"
        '
        'nbCancellation
        '
        Me.nbCancellation.Caption = "Cancellation"
        Me.nbCancellation.Name = "nbCancellation"
        Me.nbCancellation.SmallImage = My.Resources.Resources.Fendaren_Cancel
        Me.nbCancellation.Tag = "LC"
        '
        'nvgTranEdit
        '
        Me.nvgTranEdit.Caption = "Edit Loan Transaction"
        Me.nvgTranEdit.Expanded = True
        Me.nvgTranEdit.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.nbEditTran), New DevExpress.XtraNavBar.NavBarItemLink(Me.nbReverseTran)})
        Me.nvgTranEdit.Name = "nvgTranEdit"
        '
        'nbEditTran
        '
        Me.nbEditTran.Caption = "Edit"
        Me.nbEditTran.Name = "nbEditTran"
        Me.nbEditTran.SmallImage = My.Resources.Resources.Edit
        '
        'nbReverseTran
        '
        Me.nbReverseTran.Caption = "Reversal"
        Me.nbReverseTran.Name = "nbReverseTran"
        Me.nbReverseTran.SmallImage = My.Resources.Resources.Fendaren_Reverse
        '
        'PanelButtons
        '
        Me.PanelButtons.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelButtons.Appearance.Options.UseBackColor = True
        Me.PanelButtons.Controls.Add(Me.btnHolding)
        Me.PanelButtons.Controls.Add(Me.btnSave)
        Me.PanelButtons.Controls.Add(Me.btnClear)
        Me.PanelButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelButtons.Location = New System.Drawing.Point(200, 526)
        Me.PanelButtons.LookAndFeel.SkinName = "Seven Classic"
        Me.PanelButtons.Name = "PanelButtons"
        Me.PanelButtons.Size = New System.Drawing.Size(900, 76)
        Me.PanelButtons.TabIndex = 18
        '
        'btnHolding
        '
        Me.btnHolding.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnHolding.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnHolding.Image = My.Resources.Resources.BondSetting
        Me.btnHolding.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnHolding.Location = New System.Drawing.Point(625, 2)
        Me.btnHolding.Name = "btnHolding"
        Me.btnHolding.Size = New System.Drawing.Size(94, 72)
        Me.btnHolding.TabIndex = 27
        Me.btnHolding.Text = "btnHolding"
        '
        'btnSave
        '
        Me.btnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSave.Image = My.Resources.Resources.Fendaren_Save
        Me.btnSave.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnSave.Location = New System.Drawing.Point(719, 2)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(89, 72)
        Me.btnSave.TabIndex = 28
        Me.btnSave.Text = "btnSave"
        '
        'btnClear
        '
        Me.btnClear.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnClear.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnClear.Image = My.Resources.Resources.Fendaren_Clear
        Me.btnClear.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnClear.Location = New System.Drawing.Point(808, 2)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(90, 72)
        Me.btnClear.TabIndex = 39
        Me.btnClear.Text = "btnClear"
        '
        'PanelControl4
        '
        Me.PanelControl4.Controls.Add(Me.XtraScrollableControl1)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl4.Location = New System.Drawing.Point(200, 0)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(900, 602)
        Me.PanelControl4.TabIndex = 19
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl1.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl1.Controls.Add(Me.grpOthers)
        Me.XtraScrollableControl1.Controls.Add(Me.grpAmount)
        Me.XtraScrollableControl1.Controls.Add(Me.grpTranDetails)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(2, 2)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(896, 598)
        Me.XtraScrollableControl1.TabIndex = 0
        '
        'grpOthers
        '
        Me.grpOthers.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.grpOthers.Appearance.Options.UseBackColor = True
        Me.grpOthers.Controls.Add(Me.PanelRemarks)
        Me.grpOthers.Controls.Add(Me.PanelPayDate)
        Me.grpOthers.Controls.Add(Me.PanelControl2)
        Me.grpOthers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpOthers.Location = New System.Drawing.Point(0, 310)
        Me.grpOthers.LookAndFeel.SkinName = "Office 2010 Black"
        Me.grpOthers.Name = "grpOthers"
        Me.grpOthers.Size = New System.Drawing.Size(896, 288)
        Me.grpOthers.TabIndex = 0
        Me.grpOthers.Text = "grpOthers"
        '
        'PanelRemarks
        '
        Me.PanelRemarks.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelRemarks.Appearance.Options.UseBackColor = True
        Me.PanelRemarks.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelRemarks.Controls.Add(Me.lblRemarks)
        Me.PanelRemarks.Controls.Add(Me.mmRemarks)
        Me.PanelRemarks.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelRemarks.Location = New System.Drawing.Point(2, 50)
        Me.PanelRemarks.Name = "PanelRemarks"
        Me.PanelRemarks.Size = New System.Drawing.Size(892, 236)
        Me.PanelRemarks.TabIndex = 25
        '
        'lblRemarks
        '
        Me.lblRemarks.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblRemarks.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblRemarks.Location = New System.Drawing.Point(31, 6)
        Me.lblRemarks.Name = "lblRemarks"
        Me.lblRemarks.Size = New System.Drawing.Size(51, 13)
        Me.lblRemarks.TabIndex = 208
        Me.lblRemarks.Text = "lblRemarks"
        '
        'mmRemarks
        '
        Me.mmRemarks.Location = New System.Drawing.Point(138, 3)
        Me.mmRemarks.Name = "mmRemarks"
        Me.mmRemarks.Size = New System.Drawing.Size(489, 35)
        Me.mmRemarks.TabIndex = 26
        '
        'PanelPayDate
        '
        Me.PanelPayDate.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelPayDate.Appearance.Options.UseBackColor = True
        Me.PanelPayDate.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelPayDate.Controls.Add(Me.lblLPD)
        Me.PanelPayDate.Controls.Add(Me.lblNPD)
        Me.PanelPayDate.Controls.Add(Me.dtpLPD)
        Me.PanelPayDate.Controls.Add(Me.dtpNPD)
        Me.PanelPayDate.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelPayDate.Location = New System.Drawing.Point(2, 25)
        Me.PanelPayDate.Name = "PanelPayDate"
        Me.PanelPayDate.Size = New System.Drawing.Size(892, 25)
        Me.PanelPayDate.TabIndex = 22
        '
        'lblLPD
        '
        Me.lblLPD.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblLPD.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblLPD.Location = New System.Drawing.Point(31, 6)
        Me.lblLPD.Name = "lblLPD"
        Me.lblLPD.Size = New System.Drawing.Size(28, 13)
        Me.lblLPD.TabIndex = 179
        Me.lblLPD.Text = "lblLPD"
        '
        'lblNPD
        '
        Me.lblNPD.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblNPD.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblNPD.Location = New System.Drawing.Point(370, 6)
        Me.lblNPD.Name = "lblNPD"
        Me.lblNPD.Size = New System.Drawing.Size(30, 13)
        Me.lblNPD.TabIndex = 180
        Me.lblNPD.Text = "lblNPD"
        '
        'dtpLPD
        '
        Me.dtpLPD.EditValue = Nothing
        Me.dtpLPD.Location = New System.Drawing.Point(138, 3)
        Me.dtpLPD.Name = "dtpLPD"
        Me.dtpLPD.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpLPD.Properties.Appearance.Options.UseBackColor = True
        Me.dtpLPD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.dtpLPD.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpLPD.Size = New System.Drawing.Size(150, 20)
        Me.dtpLPD.TabIndex = 23
        '
        'dtpNPD
        '
        Me.dtpNPD.EditValue = Nothing
        Me.dtpNPD.Location = New System.Drawing.Point(477, 3)
        Me.dtpNPD.Name = "dtpNPD"
        Me.dtpNPD.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpNPD.Properties.Appearance.Options.UseBackColor = True
        Me.dtpNPD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.dtpNPD.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpNPD.Size = New System.Drawing.Size(150, 20)
        Me.dtpNPD.TabIndex = 24
        '
        'PanelControl2
        '
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(2, 20)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(892, 5)
        Me.PanelControl2.TabIndex = 236
        '
        'grpAmount
        '
        Me.grpAmount.Controls.Add(Me.PanelProceed)
        Me.grpAmount.Controls.Add(Me.PanelPenalty)
        Me.grpAmount.Controls.Add(Me.PanelInterest)
        Me.grpAmount.Controls.Add(Me.PanelPrincipal)
        Me.grpAmount.Controls.Add(Me.PanelControl1)
        Me.grpAmount.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpAmount.Location = New System.Drawing.Point(0, 177)
        Me.grpAmount.LookAndFeel.SkinName = "Office 2010 Black"
        Me.grpAmount.Name = "grpAmount"
        Me.grpAmount.Size = New System.Drawing.Size(896, 133)
        Me.grpAmount.TabIndex = 9
        Me.grpAmount.Text = "grpAmount"
        '
        'PanelProceed
        '
        Me.PanelProceed.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelProceed.Appearance.Options.UseBackColor = True
        Me.PanelProceed.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelProceed.Controls.Add(Me.lblExRate)
        Me.PanelProceed.Controls.Add(Me.calcSCNetProceed)
        Me.PanelProceed.Controls.Add(Me.calcExRate)
        Me.PanelProceed.Controls.Add(Me.lblSCNetProceed)
        Me.PanelProceed.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelProceed.Location = New System.Drawing.Point(2, 100)
        Me.PanelProceed.Name = "PanelProceed"
        Me.PanelProceed.Size = New System.Drawing.Size(892, 31)
        Me.PanelProceed.TabIndex = 19
        '
        'lblExRate
        '
        Me.lblExRate.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblExRate.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblExRate.Location = New System.Drawing.Point(370, 5)
        Me.lblExRate.Name = "lblExRate"
        Me.lblExRate.Size = New System.Drawing.Size(45, 13)
        Me.lblExRate.TabIndex = 200
        Me.lblExRate.Text = "lblExRate"
        '
        'calcSCNetProceed
        '
        Me.calcSCNetProceed.Location = New System.Drawing.Point(138, 2)
        Me.calcSCNetProceed.Name = "calcSCNetProceed"
        Me.calcSCNetProceed.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcSCNetProceed.Properties.Appearance.Options.UseBackColor = True
        Me.calcSCNetProceed.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.calcSCNetProceed.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcSCNetProceed.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcSCNetProceed.Properties.Mask.EditMask = "n"
        Me.calcSCNetProceed.Size = New System.Drawing.Size(150, 20)
        Me.calcSCNetProceed.TabIndex = 20
        '
        'calcExRate
        '
        Me.calcExRate.Location = New System.Drawing.Point(477, 2)
        Me.calcExRate.Name = "calcExRate"
        Me.calcExRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcExRate.Properties.Appearance.Options.UseBackColor = True
        Me.calcExRate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.calcExRate.Properties.DisplayFormat.FormatString = "n8"
        Me.calcExRate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcExRate.Properties.Mask.EditMask = "n8"
        Me.calcExRate.Size = New System.Drawing.Size(150, 20)
        Me.calcExRate.TabIndex = 21
        '
        'lblSCNetProceed
        '
        Me.lblSCNetProceed.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblSCNetProceed.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblSCNetProceed.Location = New System.Drawing.Point(31, 5)
        Me.lblSCNetProceed.Name = "lblSCNetProceed"
        Me.lblSCNetProceed.Size = New System.Drawing.Size(79, 13)
        Me.lblSCNetProceed.TabIndex = 202
        Me.lblSCNetProceed.Text = "lblSCNetProceed"
        '
        'PanelPenalty
        '
        Me.PanelPenalty.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelPenalty.Appearance.Options.UseBackColor = True
        Me.PanelPenalty.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelPenalty.Controls.Add(Me.lblPenaltyRate)
        Me.PanelPenalty.Controls.Add(Me.calcPenaltyAmt)
        Me.PanelPenalty.Controls.Add(Me.lblPenaltyAmt)
        Me.PanelPenalty.Controls.Add(Me.calcPenaltyRate)
        Me.PanelPenalty.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelPenalty.Location = New System.Drawing.Point(2, 75)
        Me.PanelPenalty.Name = "PanelPenalty"
        Me.PanelPenalty.Size = New System.Drawing.Size(892, 25)
        Me.PanelPenalty.TabIndex = 16
        '
        'lblPenaltyRate
        '
        Me.lblPenaltyRate.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblPenaltyRate.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblPenaltyRate.Location = New System.Drawing.Point(31, 5)
        Me.lblPenaltyRate.Name = "lblPenaltyRate"
        Me.lblPenaltyRate.Size = New System.Drawing.Size(69, 13)
        Me.lblPenaltyRate.TabIndex = 226
        Me.lblPenaltyRate.Text = "lblPenaltyRate"
        '
        'calcPenaltyAmt
        '
        Me.calcPenaltyAmt.Location = New System.Drawing.Point(477, 2)
        Me.calcPenaltyAmt.Name = "calcPenaltyAmt"
        Me.calcPenaltyAmt.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcPenaltyAmt.Properties.Appearance.Options.UseBackColor = True
        Me.calcPenaltyAmt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.calcPenaltyAmt.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcPenaltyAmt.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcPenaltyAmt.Properties.Mask.EditMask = "n"
        Me.calcPenaltyAmt.Size = New System.Drawing.Size(150, 20)
        Me.calcPenaltyAmt.TabIndex = 18
        '
        'lblPenaltyAmt
        '
        Me.lblPenaltyAmt.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblPenaltyAmt.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblPenaltyAmt.Location = New System.Drawing.Point(370, 5)
        Me.lblPenaltyAmt.Name = "lblPenaltyAmt"
        Me.lblPenaltyAmt.Size = New System.Drawing.Size(65, 13)
        Me.lblPenaltyAmt.TabIndex = 229
        Me.lblPenaltyAmt.Text = "lblPenaltyAmt"
        '
        'calcPenaltyRate
        '
        Me.calcPenaltyRate.Location = New System.Drawing.Point(138, 2)
        Me.calcPenaltyRate.Name = "calcPenaltyRate"
        Me.calcPenaltyRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcPenaltyRate.Properties.Appearance.Options.UseBackColor = True
        Me.calcPenaltyRate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.calcPenaltyRate.Properties.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00)%;0.00%"
        Me.calcPenaltyRate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcPenaltyRate.Properties.Mask.EditMask = "p"
        Me.calcPenaltyRate.Size = New System.Drawing.Size(150, 20)
        Me.calcPenaltyRate.TabIndex = 17
        '
        'PanelInterest
        '
        Me.PanelInterest.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelInterest.Appearance.Options.UseBackColor = True
        Me.PanelInterest.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelInterest.Controls.Add(Me.lblIntRate)
        Me.PanelInterest.Controls.Add(Me.calcInterestAmt)
        Me.PanelInterest.Controls.Add(Me.calcIntRate)
        Me.PanelInterest.Controls.Add(Me.lblInterestAmt)
        Me.PanelInterest.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelInterest.Location = New System.Drawing.Point(2, 50)
        Me.PanelInterest.Name = "PanelInterest"
        Me.PanelInterest.Size = New System.Drawing.Size(892, 25)
        Me.PanelInterest.TabIndex = 13
        '
        'lblIntRate
        '
        Me.lblIntRate.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblIntRate.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblIntRate.Location = New System.Drawing.Point(31, 6)
        Me.lblIntRate.Name = "lblIntRate"
        Me.lblIntRate.Size = New System.Drawing.Size(47, 13)
        Me.lblIntRate.TabIndex = 181
        Me.lblIntRate.Text = "lblIntRate"
        '
        'calcInterestAmt
        '
        Me.calcInterestAmt.Location = New System.Drawing.Point(477, 3)
        Me.calcInterestAmt.Name = "calcInterestAmt"
        Me.calcInterestAmt.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcInterestAmt.Properties.Appearance.Options.UseBackColor = True
        Me.calcInterestAmt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.calcInterestAmt.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcInterestAmt.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcInterestAmt.Properties.Mask.EditMask = "n"
        Me.calcInterestAmt.Size = New System.Drawing.Size(150, 20)
        Me.calcInterestAmt.TabIndex = 15
        '
        'calcIntRate
        '
        Me.calcIntRate.Location = New System.Drawing.Point(138, 3)
        Me.calcIntRate.Name = "calcIntRate"
        Me.calcIntRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcIntRate.Properties.Appearance.Options.UseBackColor = True
        Me.calcIntRate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.calcIntRate.Properties.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00)%;0.00%"
        Me.calcIntRate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcIntRate.Properties.Mask.EditMask = "p"
        Me.calcIntRate.Size = New System.Drawing.Size(150, 20)
        Me.calcIntRate.TabIndex = 14
        '
        'lblInterestAmt
        '
        Me.lblInterestAmt.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblInterestAmt.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblInterestAmt.Location = New System.Drawing.Point(370, 6)
        Me.lblInterestAmt.Name = "lblInterestAmt"
        Me.lblInterestAmt.Size = New System.Drawing.Size(68, 13)
        Me.lblInterestAmt.TabIndex = 171
        Me.lblInterestAmt.Text = "lblInterestAmt"
        '
        'PanelPrincipal
        '
        Me.PanelPrincipal.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelPrincipal.Appearance.Options.UseBackColor = True
        Me.PanelPrincipal.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelPrincipal.Controls.Add(Me.calcPrincipalAmt)
        Me.PanelPrincipal.Controls.Add(Me.lblExpenses)
        Me.PanelPrincipal.Controls.Add(Me.lblPrincipalAmt)
        Me.PanelPrincipal.Controls.Add(Me.calcExpenses)
        Me.PanelPrincipal.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelPrincipal.Location = New System.Drawing.Point(2, 25)
        Me.PanelPrincipal.Name = "PanelPrincipal"
        Me.PanelPrincipal.Size = New System.Drawing.Size(892, 25)
        Me.PanelPrincipal.TabIndex = 10
        '
        'calcPrincipalAmt
        '
        Me.calcPrincipalAmt.Location = New System.Drawing.Point(138, 3)
        Me.calcPrincipalAmt.Name = "calcPrincipalAmt"
        Me.calcPrincipalAmt.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcPrincipalAmt.Properties.Appearance.Options.UseBackColor = True
        Me.calcPrincipalAmt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.calcPrincipalAmt.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcPrincipalAmt.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcPrincipalAmt.Properties.Mask.EditMask = "n"
        Me.calcPrincipalAmt.Size = New System.Drawing.Size(150, 20)
        Me.calcPrincipalAmt.TabIndex = 11
        '
        'lblExpenses
        '
        Me.lblExpenses.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblExpenses.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblExpenses.Location = New System.Drawing.Point(370, 7)
        Me.lblExpenses.Name = "lblExpenses"
        Me.lblExpenses.Size = New System.Drawing.Size(56, 13)
        Me.lblExpenses.TabIndex = 233
        Me.lblExpenses.Text = "lblExpenses"
        '
        'lblPrincipalAmt
        '
        Me.lblPrincipalAmt.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblPrincipalAmt.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblPrincipalAmt.Location = New System.Drawing.Point(31, 6)
        Me.lblPrincipalAmt.Name = "lblPrincipalAmt"
        Me.lblPrincipalAmt.Size = New System.Drawing.Size(68, 13)
        Me.lblPrincipalAmt.TabIndex = 170
        Me.lblPrincipalAmt.Text = "lblPrincipalAmt"
        '
        'calcExpenses
        '
        Me.calcExpenses.Location = New System.Drawing.Point(477, 4)
        Me.calcExpenses.Name = "calcExpenses"
        Me.calcExpenses.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcExpenses.Properties.Appearance.Options.UseBackColor = True
        Me.calcExpenses.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.calcExpenses.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcExpenses.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcExpenses.Properties.Mask.EditMask = "n"
        Me.calcExpenses.Size = New System.Drawing.Size(150, 20)
        Me.calcExpenses.TabIndex = 12
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(2, 20)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(892, 5)
        Me.PanelControl1.TabIndex = 234
        '
        'grpTranDetails
        '
        Me.grpTranDetails.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.grpTranDetails.Appearance.Options.UseBackColor = True
        Me.grpTranDetails.Controls.Add(Me.PanelBasicInfo)
        Me.grpTranDetails.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpTranDetails.Location = New System.Drawing.Point(0, 0)
        Me.grpTranDetails.LookAndFeel.SkinName = "Office 2010 Black"
        Me.grpTranDetails.Name = "grpTranDetails"
        Me.grpTranDetails.Size = New System.Drawing.Size(896, 177)
        Me.grpTranDetails.TabIndex = 1
        Me.grpTranDetails.Text = "grpTranDetails"
        '
        'PanelBasicInfo
        '
        Me.PanelBasicInfo.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelBasicInfo.Appearance.Options.UseBackColor = True
        Me.PanelBasicInfo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelBasicInfo.Controls.Add(Me.grpRelatedInfo)
        Me.PanelBasicInfo.Controls.Add(Me.lblTradeDate)
        Me.PanelBasicInfo.Controls.Add(Me.dtpSettleDate)
        Me.PanelBasicInfo.Controls.Add(Me.dtpTradeDate)
        Me.PanelBasicInfo.Controls.Add(Me.lblFundCode)
        Me.PanelBasicInfo.Controls.Add(Me.lblSettleDate)
        Me.PanelBasicInfo.Controls.Add(Me.lblAccDate)
        Me.PanelBasicInfo.Controls.Add(Me.cmbFundCode)
        Me.PanelBasicInfo.Controls.Add(Me.lblLoanAccCode)
        Me.PanelBasicInfo.Controls.Add(Me.dtpAccDate)
        Me.PanelBasicInfo.Controls.Add(Me.cmbLoanAccCode)
        Me.PanelBasicInfo.Controls.Add(Me.txtCurrCode)
        Me.PanelBasicInfo.Controls.Add(Me.lblCurrencyCode)
        Me.PanelBasicInfo.Controls.Add(Me.grpLoanAccInfo)
        Me.PanelBasicInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelBasicInfo.Location = New System.Drawing.Point(2, 20)
        Me.PanelBasicInfo.Name = "PanelBasicInfo"
        Me.PanelBasicInfo.Size = New System.Drawing.Size(892, 155)
        Me.PanelBasicInfo.TabIndex = 2
        '
        'grpRelatedInfo
        '
        Me.grpRelatedInfo.Controls.Add(Me.lblOS)
        Me.grpRelatedInfo.Controls.Add(Me.lblEvtID)
        Me.grpRelatedInfo.Controls.Add(Me.lblTranType)
        Me.grpRelatedInfo.Controls.Add(Me.lblTrnType)
        Me.grpRelatedInfo.Controls.Add(Me.lblPrincipalOS)
        Me.grpRelatedInfo.Controls.Add(Me.lblEventID)
        Me.grpRelatedInfo.Dock = System.Windows.Forms.DockStyle.Right
        Me.grpRelatedInfo.Location = New System.Drawing.Point(387, 0)
        Me.grpRelatedInfo.Name = "grpRelatedInfo"
        Me.grpRelatedInfo.Size = New System.Drawing.Size(261, 155)
        Me.grpRelatedInfo.TabIndex = 207
        Me.grpRelatedInfo.Text = "grpRelatedInfo"
        '
        'lblOS
        '
        Me.lblOS.Location = New System.Drawing.Point(18, 67)
        Me.lblOS.Name = "lblOS"
        Me.lblOS.Size = New System.Drawing.Size(24, 13)
        Me.lblOS.TabIndex = 209
        Me.lblOS.Text = "lblOS"
        '
        'lblEvtID
        '
        Me.lblEvtID.Location = New System.Drawing.Point(18, 48)
        Me.lblEvtID.Name = "lblEvtID"
        Me.lblEvtID.Size = New System.Drawing.Size(37, 13)
        Me.lblEvtID.TabIndex = 208
        Me.lblEvtID.Text = "lblEvtID"
        '
        'lblTranType
        '
        Me.lblTranType.Location = New System.Drawing.Point(18, 28)
        Me.lblTranType.Name = "lblTranType"
        Me.lblTranType.Size = New System.Drawing.Size(56, 13)
        Me.lblTranType.TabIndex = 207
        Me.lblTranType.Text = "lblTranType"
        '
        'lblTrnType
        '
        Me.lblTrnType.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblTrnType.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.lblTrnType.Location = New System.Drawing.Point(98, 26)
        Me.lblTrnType.Name = "lblTrnType"
        Me.lblTrnType.Size = New System.Drawing.Size(66, 16)
        Me.lblTrnType.TabIndex = 22
        Me.lblTrnType.Text = "lblTrnType"
        '
        'lblPrincipalOS
        '
        Me.lblPrincipalOS.Appearance.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblPrincipalOS.Appearance.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblPrincipalOS.Location = New System.Drawing.Point(98, 67)
        Me.lblPrincipalOS.Name = "lblPrincipalOS"
        Me.lblPrincipalOS.Size = New System.Drawing.Size(76, 13)
        Me.lblPrincipalOS.TabIndex = 206
        Me.lblPrincipalOS.Text = "lblPrincipalOS"
        '
        'lblEventID
        '
        Me.lblEventID.Appearance.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblEventID.Appearance.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblEventID.Location = New System.Drawing.Point(98, 48)
        Me.lblEventID.Name = "lblEventID"
        Me.lblEventID.Size = New System.Drawing.Size(58, 13)
        Me.lblEventID.TabIndex = 205
        Me.lblEventID.Text = "lblEventID"
        '
        'lblTradeDate
        '
        Me.lblTradeDate.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblTradeDate.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblTradeDate.Location = New System.Drawing.Point(31, 10)
        Me.lblTradeDate.Name = "lblTradeDate"
        Me.lblTradeDate.Size = New System.Drawing.Size(61, 13)
        Me.lblTradeDate.TabIndex = 195
        Me.lblTradeDate.Text = "lblTradeDate"
        '
        'dtpSettleDate
        '
        Me.dtpSettleDate.EditValue = Nothing
        Me.dtpSettleDate.Location = New System.Drawing.Point(138, 31)
        Me.dtpSettleDate.Name = "dtpSettleDate"
        Me.dtpSettleDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpSettleDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpSettleDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.dtpSettleDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpSettleDate.Size = New System.Drawing.Size(150, 20)
        Me.dtpSettleDate.TabIndex = 4
        '
        'dtpTradeDate
        '
        Me.dtpTradeDate.EditValue = Nothing
        Me.dtpTradeDate.Location = New System.Drawing.Point(138, 7)
        Me.dtpTradeDate.Name = "dtpTradeDate"
        Me.dtpTradeDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpTradeDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpTradeDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.dtpTradeDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpTradeDate.Size = New System.Drawing.Size(150, 20)
        Me.dtpTradeDate.TabIndex = 3
        '
        'lblFundCode
        '
        Me.lblFundCode.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblFundCode.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblFundCode.Location = New System.Drawing.Point(31, 127)
        Me.lblFundCode.Name = "lblFundCode"
        Me.lblFundCode.Size = New System.Drawing.Size(59, 13)
        Me.lblFundCode.TabIndex = 203
        Me.lblFundCode.Text = "lblFundCode"
        '
        'lblSettleDate
        '
        Me.lblSettleDate.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblSettleDate.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblSettleDate.Location = New System.Drawing.Point(31, 34)
        Me.lblSettleDate.Name = "lblSettleDate"
        Me.lblSettleDate.Size = New System.Drawing.Size(61, 13)
        Me.lblSettleDate.TabIndex = 197
        Me.lblSettleDate.Text = "lblSettleDate"
        '
        'lblAccDate
        '
        Me.lblAccDate.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblAccDate.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblAccDate.Location = New System.Drawing.Point(31, 57)
        Me.lblAccDate.Name = "lblAccDate"
        Me.lblAccDate.Size = New System.Drawing.Size(50, 13)
        Me.lblAccDate.TabIndex = 196
        Me.lblAccDate.Text = "lblAccDate"
        '
        'cmbFundCode
        '
        Me.cmbFundCode.Location = New System.Drawing.Point(138, 124)
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFundCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbFundCode.Properties.DropDownRows = 8
        Me.cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbFundCode.Properties.HotTrackItems = False
        Me.cmbFundCode.Properties.NullText = ""
        Me.cmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.Size = New System.Drawing.Size(150, 20)
        Me.cmbFundCode.TabIndex = 8
        '
        'lblLoanAccCode
        '
        Me.lblLoanAccCode.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblLoanAccCode.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblLoanAccCode.Location = New System.Drawing.Point(31, 80)
        Me.lblLoanAccCode.Name = "lblLoanAccCode"
        Me.lblLoanAccCode.Size = New System.Drawing.Size(75, 13)
        Me.lblLoanAccCode.TabIndex = 168
        Me.lblLoanAccCode.Text = "lblLoanAccCode"
        '
        'dtpAccDate
        '
        Me.dtpAccDate.EditValue = Nothing
        Me.dtpAccDate.Location = New System.Drawing.Point(138, 54)
        Me.dtpAccDate.Name = "dtpAccDate"
        Me.dtpAccDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpAccDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpAccDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.dtpAccDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpAccDate.Size = New System.Drawing.Size(150, 20)
        Me.dtpAccDate.TabIndex = 5
        '
        'cmbLoanAccCode
        '
        Me.cmbLoanAccCode.Location = New System.Drawing.Point(138, 77)
        Me.cmbLoanAccCode.Name = "cmbLoanAccCode"
        Me.cmbLoanAccCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbLoanAccCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbLoanAccCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbLoanAccCode.Properties.DropDownRows = 8
        Me.cmbLoanAccCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbLoanAccCode.Properties.HotTrackItems = False
        Me.cmbLoanAccCode.Properties.NullText = ""
        Me.cmbLoanAccCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbLoanAccCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbLoanAccCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbLoanAccCode.Size = New System.Drawing.Size(150, 20)
        Me.cmbLoanAccCode.TabIndex = 6
        '
        'txtCurrCode
        '
        Me.txtCurrCode.Location = New System.Drawing.Point(138, 101)
        Me.txtCurrCode.Name = "txtCurrCode"
        Me.txtCurrCode.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCurrCode.Properties.Appearance.Options.UseBackColor = True
        Me.txtCurrCode.Properties.ReadOnly = True
        Me.txtCurrCode.Size = New System.Drawing.Size(150, 20)
        Me.txtCurrCode.TabIndex = 7
        '
        'lblCurrencyCode
        '
        Me.lblCurrencyCode.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblCurrencyCode.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblCurrencyCode.Location = New System.Drawing.Point(31, 104)
        Me.lblCurrencyCode.Name = "lblCurrencyCode"
        Me.lblCurrencyCode.Size = New System.Drawing.Size(79, 13)
        Me.lblCurrencyCode.TabIndex = 198
        Me.lblCurrencyCode.Text = "lblCurrencyCode"
        '
        'grpLoanAccInfo
        '
        Me.grpLoanAccInfo.Controls.Add(Me.lblIntPlus)
        Me.grpLoanAccInfo.Controls.Add(Me.lblBenchmark)
        Me.grpLoanAccInfo.Controls.Add(Me.lblIntType)
        Me.grpLoanAccInfo.Controls.Add(Me.lblIntTypeDesc)
        Me.grpLoanAccInfo.Controls.Add(Me.lblIntPlusDesc)
        Me.grpLoanAccInfo.Controls.Add(Me.lblBenchmarkDesc)
        Me.grpLoanAccInfo.Dock = System.Windows.Forms.DockStyle.Right
        Me.grpLoanAccInfo.Location = New System.Drawing.Point(648, 0)
        Me.grpLoanAccInfo.Name = "grpLoanAccInfo"
        Me.grpLoanAccInfo.Size = New System.Drawing.Size(244, 155)
        Me.grpLoanAccInfo.TabIndex = 210
        Me.grpLoanAccInfo.Text = "grpLoanAccInfo"
        '
        'lblIntPlus
        '
        Me.lblIntPlus.Location = New System.Drawing.Point(18, 67)
        Me.lblIntPlus.Name = "lblIntPlus"
        Me.lblIntPlus.Size = New System.Drawing.Size(43, 13)
        Me.lblIntPlus.TabIndex = 209
        Me.lblIntPlus.Text = "lblIntPlus"
        '
        'lblBenchmark
        '
        Me.lblBenchmark.Location = New System.Drawing.Point(18, 48)
        Me.lblBenchmark.Name = "lblBenchmark"
        Me.lblBenchmark.Size = New System.Drawing.Size(62, 13)
        Me.lblBenchmark.TabIndex = 208
        Me.lblBenchmark.Text = "lblBenchmark"
        '
        'lblIntType
        '
        Me.lblIntType.Location = New System.Drawing.Point(18, 28)
        Me.lblIntType.Name = "lblIntType"
        Me.lblIntType.Size = New System.Drawing.Size(48, 13)
        Me.lblIntType.TabIndex = 207
        Me.lblIntType.Text = "lblIntType"
        '
        'lblIntTypeDesc
        '
        Me.lblIntTypeDesc.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIntTypeDesc.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.lblIntTypeDesc.Location = New System.Drawing.Point(98, 26)
        Me.lblIntTypeDesc.Name = "lblIntTypeDesc"
        Me.lblIntTypeDesc.Size = New System.Drawing.Size(71, 13)
        Me.lblIntTypeDesc.TabIndex = 22
        Me.lblIntTypeDesc.Text = "lblIntTypeDesc"
        '
        'lblIntPlusDesc
        '
        Me.lblIntPlusDesc.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIntPlusDesc.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.lblIntPlusDesc.Location = New System.Drawing.Point(98, 67)
        Me.lblIntPlusDesc.Name = "lblIntPlusDesc"
        Me.lblIntPlusDesc.Size = New System.Drawing.Size(67, 13)
        Me.lblIntPlusDesc.TabIndex = 206
        Me.lblIntPlusDesc.Text = "lblIntPlusDesc"
        '
        'lblBenchmarkDesc
        '
        Me.lblBenchmarkDesc.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBenchmarkDesc.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.lblBenchmarkDesc.Location = New System.Drawing.Point(98, 48)
        Me.lblBenchmarkDesc.Name = "lblBenchmarkDesc"
        Me.lblBenchmarkDesc.Size = New System.Drawing.Size(89, 13)
        Me.lblBenchmarkDesc.TabIndex = 205
        Me.lblBenchmarkDesc.Text = "lblBenchmarkDesc"
        '
        'UcRLLoanTransaction
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PanelButtons)
        Me.Controls.Add(Me.PanelControl4)
        Me.Controls.Add(Me.grpTranType)
        Me.Name = "UcRLLoanTransaction"
        Me.Size = New System.Drawing.Size(1100, 602)
        CType(Me.grpTranType, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpTranType.ResumeLayout(False)
        CType(Me.NavBarControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelButtons, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelButtons.ResumeLayout(False)
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        Me.XtraScrollableControl1.ResumeLayout(False)
        CType(Me.grpOthers, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpOthers.ResumeLayout(False)
        CType(Me.PanelRemarks, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelRemarks.ResumeLayout(False)
        Me.PanelRemarks.PerformLayout()
        CType(Me.mmRemarks.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelPayDate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelPayDate.ResumeLayout(False)
        Me.PanelPayDate.PerformLayout()
        CType(Me.dtpLPD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpLPD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpNPD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpNPD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpAmount, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpAmount.ResumeLayout(False)
        CType(Me.PanelProceed, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelProceed.ResumeLayout(False)
        Me.PanelProceed.PerformLayout()
        CType(Me.calcSCNetProceed.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcExRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelPenalty, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelPenalty.ResumeLayout(False)
        Me.PanelPenalty.PerformLayout()
        CType(Me.calcPenaltyAmt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcPenaltyRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelInterest, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelInterest.ResumeLayout(False)
        Me.PanelInterest.PerformLayout()
        CType(Me.calcInterestAmt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcIntRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelPrincipal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelPrincipal.ResumeLayout(False)
        Me.PanelPrincipal.PerformLayout()
        CType(Me.calcPrincipalAmt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcExpenses.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpTranDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpTranDetails.ResumeLayout(False)
        CType(Me.PanelBasicInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBasicInfo.ResumeLayout(False)
        Me.PanelBasicInfo.PerformLayout()
        CType(Me.grpRelatedInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpRelatedInfo.ResumeLayout(False)
        Me.grpRelatedInfo.PerformLayout()
        CType(Me.dtpSettleDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpSettleDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpTradeDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpAccDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbLoanAccCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCurrCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpLoanAccInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpLoanAccInfo.ResumeLayout(False)
        Me.grpLoanAccInfo.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpTranType As DevExpress.XtraEditors.GroupControl
    Friend WithEvents NavBarControl1 As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents nvgTranType As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents nbDrawdown As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents nbPymtInstallment As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarSeparatorItem1 As DevExpress.XtraNavBar.NavBarSeparatorItem
    Friend WithEvents nbIntCapitalise As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents nbTerminate As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents nbMaturity As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents nbCancellation As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents nvgTranEdit As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents nbEditTran As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents nbReverseTran As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents PanelButtons As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnHolding As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnClear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents grpOthers As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelRemarks As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblRemarks As DevExpress.XtraEditors.LabelControl
    Friend WithEvents mmRemarks As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents PanelPayDate As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblLPD As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblNPD As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpLPD As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtpNPD As DevExpress.XtraEditors.DateEdit
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents grpAmount As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelProceed As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblExRate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents calcSCNetProceed As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents calcExRate As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents lblSCNetProceed As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelPenalty As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblPenaltyRate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents calcPenaltyAmt As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents lblPenaltyAmt As DevExpress.XtraEditors.LabelControl
    Friend WithEvents calcPenaltyRate As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents PanelInterest As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblIntRate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents calcInterestAmt As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents calcIntRate As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents lblInterestAmt As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelPrincipal As DevExpress.XtraEditors.PanelControl
    Friend WithEvents calcPrincipalAmt As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents lblExpenses As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPrincipalAmt As DevExpress.XtraEditors.LabelControl
    Friend WithEvents calcExpenses As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents grpTranDetails As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelBasicInfo As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblPrincipalOS As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblEventID As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTradeDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpSettleDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtpTradeDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblTrnType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFundCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSettleDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAccDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblLoanAccCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpAccDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents cmbLoanAccCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents txtCurrCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblCurrencyCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grpRelatedInfo As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblTranType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblOS As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblEvtID As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grpLoanAccInfo As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblIntPlus As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblBenchmark As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblIntType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblIntTypeDesc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblIntPlusDesc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblBenchmarkDesc As DevExpress.XtraEditors.LabelControl
End Class
