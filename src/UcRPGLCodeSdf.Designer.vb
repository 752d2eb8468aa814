Partial Class UcRPGLCodeSdf
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRPGLCodeSdf))
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.txtDescription = New DevExpress.XtraEditors.TextEdit()
        Me.CMBAccType = New FendarenControls.FendarenLookUpEdit()
        Me.gcAccountDetails = New DevExpress.XtraEditors.GroupControl()
        Me.LblInvestmentType = New DevExpress.XtraEditors.LabelControl()
        Me.txtProdCode = New DevExpress.XtraEditors.TextEdit()
        Me.lblProdType = New DevExpress.XtraEditors.LabelControl()
        Me.txtAccType = New DevExpress.XtraEditors.TextEdit()
        Me.lblDescription = New DevExpress.XtraEditors.LabelControl()
        Me.lblAccType = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.XtcGLCode = New DevExpress.XtraTab.XtraTabControl()
        Me.xtpTransaction = New DevExpress.XtraTab.XtraTabPage()
        Me.gcTransaction = New DevExpress.XtraEditors.GroupControl()
        Me.txtPreAcq = New DevExpress.XtraEditors.TextEdit()
        Me.txtFXGain = New DevExpress.XtraEditors.TextEdit()
        Me.txtIncome = New DevExpress.XtraEditors.TextEdit()
        Me.txtAccretion = New DevExpress.XtraEditors.TextEdit()
        Me.lblFXGain = New DevExpress.XtraEditors.LabelControl()
        Me.lblIncome = New DevExpress.XtraEditors.LabelControl()
        Me.lblAccretion = New DevExpress.XtraEditors.LabelControl()
        Me.txtAmort = New DevExpress.XtraEditors.TextEdit()
        Me.txtGains = New DevExpress.XtraEditors.TextEdit()
        Me.txtCost = New DevExpress.XtraEditors.TextEdit()
        Me.lblAmort = New DevExpress.XtraEditors.LabelControl()
        Me.lblGains = New DevExpress.XtraEditors.LabelControl()
        Me.lblPreAcq = New DevExpress.XtraEditors.LabelControl()
        Me.lblCost = New DevExpress.XtraEditors.LabelControl()
        Me.cmbPreAcq = New FendarenControls.FendarenLookUpEdit()
        Me.xtpDividend = New DevExpress.XtraTab.XtraTabPage()
        Me.gcDividend = New DevExpress.XtraEditors.GroupControl()
        Me.txtTaxable = New DevExpress.XtraEditors.TextEdit()
        Me.txtTaxRecover = New DevExpress.XtraEditors.TextEdit()
        Me.txtFee = New DevExpress.XtraEditors.TextEdit()
        Me.lblTaxRecover = New DevExpress.XtraEditors.LabelControl()
        Me.lblFee = New DevExpress.XtraEditors.LabelControl()
        Me.txtTaxExempt = New DevExpress.XtraEditors.TextEdit()
        Me.lblTaxExempt = New DevExpress.XtraEditors.LabelControl()
        Me.lblTaxAmt = New DevExpress.XtraEditors.LabelControl()
        Me.cmbTaxable = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.xtpValuation = New DevExpress.XtraTab.XtraTabPage()
        Me.gcValuation = New DevExpress.XtraEditors.GroupControl()
        Me.txtPLUnGnLAFS = New DevExpress.XtraEditors.TextEdit()
        Me.lblPLUnGnLAFS = New DevExpress.XtraEditors.LabelControl()
        Me.lblBSUnGnLAFS = New DevExpress.XtraEditors.LabelControl()
        Me.TxtBSUnGnLAFS = New DevExpress.XtraEditors.TextEdit()
        Me.txtBSUnFXGnL = New DevExpress.XtraEditors.TextEdit()
        Me.txtIncDebt = New DevExpress.XtraEditors.TextEdit()
        Me.txtCTUnFXGnL = New DevExpress.XtraEditors.TextEdit()
        Me.lblUnFXGnL = New DevExpress.XtraEditors.LabelControl()
        Me.txtCTUnGnL = New DevExpress.XtraEditors.TextEdit()
        Me.lblCTUnGnL = New DevExpress.XtraEditors.LabelControl()
        Me.txtCTInVal = New DevExpress.XtraEditors.TextEdit()
        Me.lblCTInVal = New DevExpress.XtraEditors.LabelControl()
        Me.txtCTAccre = New DevExpress.XtraEditors.TextEdit()
        Me.lblCTAccre = New DevExpress.XtraEditors.LabelControl()
        Me.txtCTAmort = New DevExpress.XtraEditors.TextEdit()
        Me.lblCTAmort = New DevExpress.XtraEditors.LabelControl()
        Me.txtPLUnFXGnL = New DevExpress.XtraEditors.TextEdit()
        Me.lblPLUnFXGnL = New DevExpress.XtraEditors.LabelControl()
        Me.txtPLUnGnL = New DevExpress.XtraEditors.TextEdit()
        Me.lblPLUnGnL = New DevExpress.XtraEditors.LabelControl()
        Me.txtPLInVal = New DevExpress.XtraEditors.TextEdit()
        Me.lblPLInVal = New DevExpress.XtraEditors.LabelControl()
        Me.txtPLAccre = New DevExpress.XtraEditors.TextEdit()
        Me.lblPLAccre = New DevExpress.XtraEditors.LabelControl()
        Me.txtPLAmort = New DevExpress.XtraEditors.TextEdit()
        Me.lblPLAmort = New DevExpress.XtraEditors.LabelControl()
        Me.lblBSUnFXGnL = New DevExpress.XtraEditors.LabelControl()
        Me.lblBSUnGnL = New DevExpress.XtraEditors.LabelControl()
        Me.txtBSUnGnL = New DevExpress.XtraEditors.TextEdit()
        Me.lblBSIncDebt = New DevExpress.XtraEditors.LabelControl()
        Me.txtBSAccre = New DevExpress.XtraEditors.TextEdit()
        Me.txtBSAmort = New DevExpress.XtraEditors.TextEdit()
        Me.lblBSAccre = New DevExpress.XtraEditors.LabelControl()
        Me.lblBSAmort = New DevExpress.XtraEditors.LabelControl()
        Me.cmbIncDebt = New FendarenControls.FendarenLookUpEdit()
        Me.cmbBSUnFXGnL = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.xtpFreeForm = New DevExpress.XtraTab.XtraTabPage()
        Me.gcFreeForm = New DevExpress.XtraEditors.GroupControl()
        Me.txtRLoss = New DevExpress.XtraEditors.TextEdit()
        Me.txtRFXLoss = New DevExpress.XtraEditors.TextEdit()
        Me.txtTrCred = New DevExpress.XtraEditors.TextEdit()
        Me.txtTrDebt = New DevExpress.XtraEditors.TextEdit()
        Me.lblRLoss = New DevExpress.XtraEditors.LabelControl()
        Me.lblRFXLoss = New DevExpress.XtraEditors.LabelControl()
        Me.lblTrCred = New DevExpress.XtraEditors.LabelControl()
        Me.lblTrDebt = New DevExpress.XtraEditors.LabelControl()
        Me.cmbRFXLoss = New FendarenControls.FendarenLookUpEdit()
        Me.cmbRLoss = New FendarenControls.FendarenLookUpEdit()
        Me.cmbTrCred = New FendarenControls.FendarenLookUpEdit()
        Me.cmbTrDebt = New FendarenControls.FendarenLookUpEdit()
        Me.xtpReserve = New DevExpress.XtraTab.XtraTabPage()
        Me.gcReserve = New DevExpress.XtraEditors.GroupControl()
        Me.lblFXControl = New DevExpress.XtraEditors.LabelControl()
        Me.txtFXControl = New DevExpress.XtraEditors.TextEdit()
        Me.txtCustCred = New DevExpress.XtraEditors.TextEdit()
        Me.lblCustCred = New DevExpress.XtraEditors.LabelControl()
        Me.txtCustDebt = New DevExpress.XtraEditors.TextEdit()
        Me.lblCustDebt = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.btnNew = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.dvpSave = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.txtInvType = New DevExpress.XtraEditors.TextEdit()
        CType(Me.txtDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CMBAccType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcAccountDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcAccountDetails.SuspendLayout()
        CType(Me.txtProdCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAccType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.XtcGLCode, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtcGLCode.SuspendLayout()
        Me.xtpTransaction.SuspendLayout()
        CType(Me.gcTransaction, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcTransaction.SuspendLayout()
        CType(Me.txtPreAcq.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFXGain.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIncome.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAccretion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAmort.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGains.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPreAcq.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xtpDividend.SuspendLayout()
        CType(Me.gcDividend, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcDividend.SuspendLayout()
        CType(Me.txtTaxable.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTaxRecover.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFee.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTaxExempt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbTaxable.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xtpValuation.SuspendLayout()
        CType(Me.gcValuation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcValuation.SuspendLayout()
        CType(Me.txtPLUnGnLAFS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtBSUnGnLAFS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBSUnFXGnL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIncDebt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCTUnFXGnL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCTUnGnL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCTInVal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCTAccre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCTAmort.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPLUnFXGnL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPLUnGnL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPLInVal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPLAccre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPLAmort.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBSUnGnL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBSAccre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBSAmort.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbIncDebt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBSUnFXGnL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xtpFreeForm.SuspendLayout()
        CType(Me.gcFreeForm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcFreeForm.SuspendLayout()
        CType(Me.txtRLoss.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRFXLoss.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTrCred.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTrDebt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbRFXLoss.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbRLoss.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbTrCred.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbTrDebt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xtpReserve.SuspendLayout()
        CType(Me.gcReserve, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcReserve.SuspendLayout()
        CType(Me.txtFXControl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCustCred.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCustDebt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.dvpSave, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInvType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtDescription
        '
        Me.txtDescription.Enabled = False
        Me.txtDescription.Location = New System.Drawing.Point(257, 102)
        Me.txtDescription.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(337, 22)
        Me.txtDescription.TabIndex = 27
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.txtDescription, ConditionValidationRule1)
        '
        'CMBAccType
        '
        Me.CMBAccType.Location = New System.Drawing.Point(257, 42)
        Me.CMBAccType.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CMBAccType.Name = "CMBAccType"
        Me.CMBAccType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CMBAccType.Properties.DropDownRows = 8
        Me.CMBAccType.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CMBAccType.Properties.HotTrackItems = False
        Me.CMBAccType.Properties.NullText = ""
        Me.CMBAccType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CMBAccType.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CMBAccType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CMBAccType.Size = New System.Drawing.Size(195, 22)
        Me.CMBAccType.TabIndex = 26
        '
        'gcAccountDetails
        '
        Me.gcAccountDetails.Controls.Add(Me.txtInvType)
        Me.gcAccountDetails.Controls.Add(Me.LblInvestmentType)
        Me.gcAccountDetails.Controls.Add(Me.txtProdCode)
        Me.gcAccountDetails.Controls.Add(Me.lblProdType)
        Me.gcAccountDetails.Controls.Add(Me.txtAccType)
        Me.gcAccountDetails.Controls.Add(Me.lblDescription)
        Me.gcAccountDetails.Controls.Add(Me.lblAccType)
        Me.gcAccountDetails.Controls.Add(Me.txtDescription)
        Me.gcAccountDetails.Controls.Add(Me.CMBAccType)
        Me.gcAccountDetails.Dock = System.Windows.Forms.DockStyle.Top
        Me.gcAccountDetails.Location = New System.Drawing.Point(0, 0)
        Me.gcAccountDetails.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcAccountDetails.Name = "gcAccountDetails"
        Me.gcAccountDetails.Size = New System.Drawing.Size(1107, 163)
        Me.gcAccountDetails.TabIndex = 54
        Me.gcAccountDetails.Text = "gcAccountDetails"
        '
        'LblInvestmentType
        '
        Me.LblInvestmentType.Location = New System.Drawing.Point(30, 76)
        Me.LblInvestmentType.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblInvestmentType.Name = "LblInvestmentType"
        Me.LblInvestmentType.Size = New System.Drawing.Size(107, 16)
        Me.LblInvestmentType.TabIndex = 34
        Me.LblInvestmentType.Text = "LblInvestmentType"
        '
        'txtProdCode
        '
        Me.txtProdCode.Enabled = False
        Me.txtProdCode.Location = New System.Drawing.Point(257, 129)
        Me.txtProdCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtProdCode.Name = "txtProdCode"
        Me.txtProdCode.Properties.MaxLength = 3
        Me.txtProdCode.Size = New System.Drawing.Size(97, 22)
        Me.txtProdCode.TabIndex = 32
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.txtProdCode, ConditionValidationRule2)
        '
        'lblProdType
        '
        Me.lblProdType.Location = New System.Drawing.Point(30, 132)
        Me.lblProdType.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblProdType.Name = "lblProdType"
        Me.lblProdType.Size = New System.Drawing.Size(67, 16)
        Me.lblProdType.TabIndex = 31
        Me.lblProdType.Text = "lblProdType"
        '
        'txtAccType
        '
        Me.txtAccType.Enabled = False
        Me.txtAccType.Location = New System.Drawing.Point(458, 42)
        Me.txtAccType.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtAccType.Name = "txtAccType"
        Me.txtAccType.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAccType.Properties.MaxLength = 5
        Me.txtAccType.Size = New System.Drawing.Size(135, 22)
        Me.txtAccType.TabIndex = 30
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.txtAccType, ConditionValidationRule3)
        '
        'lblDescription
        '
        Me.lblDescription.Location = New System.Drawing.Point(30, 105)
        Me.lblDescription.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(76, 16)
        Me.lblDescription.TabIndex = 29
        Me.lblDescription.Text = "lblDescription"
        '
        'lblAccType
        '
        Me.lblAccType.Location = New System.Drawing.Point(30, 46)
        Me.lblAccType.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblAccType.Name = "lblAccType"
        Me.lblAccType.Size = New System.Drawing.Size(61, 16)
        Me.lblAccType.TabIndex = 28
        Me.lblAccType.Text = "lblAccType"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.XtcGLCode)
        Me.PanelControl1.Controls.Add(Me.PanelControl2)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(0, 163)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1107, 495)
        Me.PanelControl1.TabIndex = 73
        '
        'XtcGLCode
        '
        Me.XtcGLCode.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.XtcGLCode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtcGLCode.Location = New System.Drawing.Point(2, 2)
        Me.XtcGLCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtcGLCode.Name = "XtcGLCode"
        Me.XtcGLCode.SelectedTabPage = Me.xtpTransaction
        Me.XtcGLCode.Size = New System.Drawing.Size(1103, 413)
        Me.XtcGLCode.TabIndex = 35
        Me.XtcGLCode.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.xtpTransaction, Me.xtpDividend, Me.xtpValuation, Me.xtpFreeForm, Me.xtpReserve})
        '
        'xtpTransaction
        '
        Me.xtpTransaction.Controls.Add(Me.gcTransaction)
        Me.xtpTransaction.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.xtpTransaction.Name = "xtpTransaction"
        Me.xtpTransaction.Size = New System.Drawing.Size(1096, 379)
        Me.xtpTransaction.Text = "xtpTransaction"
        '
        'gcTransaction
        '
        Me.gcTransaction.Controls.Add(Me.txtPreAcq)
        Me.gcTransaction.Controls.Add(Me.txtFXGain)
        Me.gcTransaction.Controls.Add(Me.txtIncome)
        Me.gcTransaction.Controls.Add(Me.txtAccretion)
        Me.gcTransaction.Controls.Add(Me.lblFXGain)
        Me.gcTransaction.Controls.Add(Me.lblIncome)
        Me.gcTransaction.Controls.Add(Me.lblAccretion)
        Me.gcTransaction.Controls.Add(Me.txtAmort)
        Me.gcTransaction.Controls.Add(Me.txtGains)
        Me.gcTransaction.Controls.Add(Me.txtCost)
        Me.gcTransaction.Controls.Add(Me.lblAmort)
        Me.gcTransaction.Controls.Add(Me.lblGains)
        Me.gcTransaction.Controls.Add(Me.lblPreAcq)
        Me.gcTransaction.Controls.Add(Me.lblCost)
        Me.gcTransaction.Controls.Add(Me.cmbPreAcq)
        Me.gcTransaction.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcTransaction.Location = New System.Drawing.Point(0, 0)
        Me.gcTransaction.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcTransaction.Name = "gcTransaction"
        Me.gcTransaction.Size = New System.Drawing.Size(1096, 379)
        Me.gcTransaction.TabIndex = 78
        Me.gcTransaction.Text = "gcTransaction"
        '
        'txtPreAcq
        '
        Me.txtPreAcq.Location = New System.Drawing.Point(346, 60)
        Me.txtPreAcq.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtPreAcq.Name = "txtPreAcq"
        Me.txtPreAcq.Properties.ReadOnly = True
        Me.txtPreAcq.Size = New System.Drawing.Size(140, 22)
        Me.txtPreAcq.TabIndex = 33
        '
        'txtFXGain
        '
        Me.txtFXGain.Location = New System.Drawing.Point(866, 92)
        Me.txtFXGain.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtFXGain.Name = "txtFXGain"
        Me.txtFXGain.Properties.ReadOnly = True
        Me.txtFXGain.Size = New System.Drawing.Size(140, 22)
        Me.txtFXGain.TabIndex = 16
        '
        'txtIncome
        '
        Me.txtIncome.Location = New System.Drawing.Point(866, 60)
        Me.txtIncome.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtIncome.Name = "txtIncome"
        Me.txtIncome.Properties.ReadOnly = True
        Me.txtIncome.Size = New System.Drawing.Size(140, 22)
        Me.txtIncome.TabIndex = 15
        '
        'txtAccretion
        '
        Me.txtAccretion.Location = New System.Drawing.Point(866, 31)
        Me.txtAccretion.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtAccretion.Name = "txtAccretion"
        Me.txtAccretion.Properties.ReadOnly = True
        Me.txtAccretion.Size = New System.Drawing.Size(140, 22)
        Me.txtAccretion.TabIndex = 14
        '
        'lblFXGain
        '
        Me.lblFXGain.Location = New System.Drawing.Point(558, 96)
        Me.lblFXGain.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblFXGain.Name = "lblFXGain"
        Me.lblFXGain.Size = New System.Drawing.Size(53, 16)
        Me.lblFXGain.TabIndex = 13
        Me.lblFXGain.Text = "lblFXGain"
        '
        'lblIncome
        '
        Me.lblIncome.Location = New System.Drawing.Point(558, 64)
        Me.lblIncome.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblIncome.Name = "lblIncome"
        Me.lblIncome.Size = New System.Drawing.Size(55, 16)
        Me.lblIncome.TabIndex = 12
        Me.lblIncome.Text = "lblIncome"
        '
        'lblAccretion
        '
        Me.lblAccretion.Location = New System.Drawing.Point(558, 34)
        Me.lblAccretion.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblAccretion.Name = "lblAccretion"
        Me.lblAccretion.Size = New System.Drawing.Size(66, 16)
        Me.lblAccretion.TabIndex = 11
        Me.lblAccretion.Text = "lblAccretion"
        '
        'txtAmort
        '
        Me.txtAmort.Location = New System.Drawing.Point(346, 122)
        Me.txtAmort.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtAmort.Name = "txtAmort"
        Me.txtAmort.Properties.ReadOnly = True
        Me.txtAmort.Size = New System.Drawing.Size(140, 22)
        Me.txtAmort.TabIndex = 10
        '
        'txtGains
        '
        Me.txtGains.Location = New System.Drawing.Point(346, 90)
        Me.txtGains.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtGains.Name = "txtGains"
        Me.txtGains.Properties.ReadOnly = True
        Me.txtGains.Size = New System.Drawing.Size(140, 22)
        Me.txtGains.TabIndex = 9
        '
        'txtCost
        '
        Me.txtCost.Location = New System.Drawing.Point(346, 31)
        Me.txtCost.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtCost.Name = "txtCost"
        Me.txtCost.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.txtCost.Properties.Appearance.Options.UseBackColor = True
        Me.txtCost.Properties.ReadOnly = True
        Me.txtCost.Size = New System.Drawing.Size(140, 22)
        Me.txtCost.TabIndex = 7
        '
        'lblAmort
        '
        Me.lblAmort.Location = New System.Drawing.Point(27, 126)
        Me.lblAmort.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblAmort.Name = "lblAmort"
        Me.lblAmort.Size = New System.Drawing.Size(48, 16)
        Me.lblAmort.TabIndex = 6
        Me.lblAmort.Text = "lblAmort"
        '
        'lblGains
        '
        Me.lblGains.Location = New System.Drawing.Point(28, 94)
        Me.lblGains.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblGains.Name = "lblGains"
        Me.lblGains.Size = New System.Drawing.Size(44, 16)
        Me.lblGains.TabIndex = 5
        Me.lblGains.Text = "lblGains"
        '
        'lblPreAcq
        '
        Me.lblPreAcq.Location = New System.Drawing.Point(28, 64)
        Me.lblPreAcq.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblPreAcq.Name = "lblPreAcq"
        Me.lblPreAcq.Size = New System.Drawing.Size(53, 16)
        Me.lblPreAcq.TabIndex = 4
        Me.lblPreAcq.Text = "lblPreAcq"
        '
        'lblCost
        '
        Me.lblCost.Location = New System.Drawing.Point(28, 34)
        Me.lblCost.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblCost.Name = "lblCost"
        Me.lblCost.Size = New System.Drawing.Size(38, 16)
        Me.lblCost.TabIndex = 0
        Me.lblCost.Text = "lblCost"
        '
        'cmbPreAcq
        '
        Me.cmbPreAcq.Location = New System.Drawing.Point(346, 60)
        Me.cmbPreAcq.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbPreAcq.Name = "cmbPreAcq"
        Me.cmbPreAcq.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbPreAcq.Properties.DropDownRows = 8
        Me.cmbPreAcq.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbPreAcq.Properties.HotTrackItems = False
        Me.cmbPreAcq.Properties.NullText = ""
        Me.cmbPreAcq.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbPreAcq.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbPreAcq.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbPreAcq.Size = New System.Drawing.Size(140, 22)
        Me.cmbPreAcq.TabIndex = 34
        '
        'xtpDividend
        '
        Me.xtpDividend.Controls.Add(Me.gcDividend)
        Me.xtpDividend.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.xtpDividend.Name = "xtpDividend"
        Me.xtpDividend.Size = New System.Drawing.Size(1096, 379)
        Me.xtpDividend.Text = "xtpDividend"
        '
        'gcDividend
        '
        Me.gcDividend.Controls.Add(Me.txtTaxable)
        Me.gcDividend.Controls.Add(Me.txtTaxRecover)
        Me.gcDividend.Controls.Add(Me.txtFee)
        Me.gcDividend.Controls.Add(Me.lblTaxRecover)
        Me.gcDividend.Controls.Add(Me.lblFee)
        Me.gcDividend.Controls.Add(Me.txtTaxExempt)
        Me.gcDividend.Controls.Add(Me.lblTaxExempt)
        Me.gcDividend.Controls.Add(Me.lblTaxAmt)
        Me.gcDividend.Controls.Add(Me.cmbTaxable)
        Me.gcDividend.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcDividend.Location = New System.Drawing.Point(0, 0)
        Me.gcDividend.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcDividend.Name = "gcDividend"
        Me.gcDividend.Size = New System.Drawing.Size(1096, 379)
        Me.gcDividend.TabIndex = 79
        Me.gcDividend.Text = "gcDividend"
        '
        'txtTaxable
        '
        Me.txtTaxable.Location = New System.Drawing.Point(346, 30)
        Me.txtTaxable.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtTaxable.Name = "txtTaxable"
        Me.txtTaxable.Properties.ReadOnly = True
        Me.txtTaxable.Size = New System.Drawing.Size(140, 22)
        Me.txtTaxable.TabIndex = 34
        '
        'txtTaxRecover
        '
        Me.txtTaxRecover.Location = New System.Drawing.Point(866, 63)
        Me.txtTaxRecover.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtTaxRecover.Name = "txtTaxRecover"
        Me.txtTaxRecover.Properties.ReadOnly = True
        Me.txtTaxRecover.Size = New System.Drawing.Size(140, 22)
        Me.txtTaxRecover.TabIndex = 7
        '
        'txtFee
        '
        Me.txtFee.Location = New System.Drawing.Point(866, 31)
        Me.txtFee.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtFee.Name = "txtFee"
        Me.txtFee.Properties.ReadOnly = True
        Me.txtFee.Size = New System.Drawing.Size(140, 22)
        Me.txtFee.TabIndex = 6
        '
        'lblTaxRecover
        '
        Me.lblTaxRecover.Location = New System.Drawing.Point(558, 66)
        Me.lblTaxRecover.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblTaxRecover.Name = "lblTaxRecover"
        Me.lblTaxRecover.Size = New System.Drawing.Size(80, 16)
        Me.lblTaxRecover.TabIndex = 5
        Me.lblTaxRecover.Text = "lblTaxRecover"
        '
        'lblFee
        '
        Me.lblFee.Location = New System.Drawing.Point(558, 34)
        Me.lblFee.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblFee.Name = "lblFee"
        Me.lblFee.Size = New System.Drawing.Size(34, 16)
        Me.lblFee.TabIndex = 4
        Me.lblFee.Text = "lblFee"
        '
        'txtTaxExempt
        '
        Me.txtTaxExempt.Location = New System.Drawing.Point(346, 63)
        Me.txtTaxExempt.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtTaxExempt.Name = "txtTaxExempt"
        Me.txtTaxExempt.Properties.ReadOnly = True
        Me.txtTaxExempt.Size = New System.Drawing.Size(140, 22)
        Me.txtTaxExempt.TabIndex = 3
        '
        'lblTaxExempt
        '
        Me.lblTaxExempt.Location = New System.Drawing.Point(28, 66)
        Me.lblTaxExempt.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblTaxExempt.Name = "lblTaxExempt"
        Me.lblTaxExempt.Size = New System.Drawing.Size(76, 16)
        Me.lblTaxExempt.TabIndex = 1
        Me.lblTaxExempt.Text = "lblTaxExempt"
        '
        'lblTaxAmt
        '
        Me.lblTaxAmt.Location = New System.Drawing.Point(28, 34)
        Me.lblTaxAmt.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblTaxAmt.Name = "lblTaxAmt"
        Me.lblTaxAmt.Size = New System.Drawing.Size(57, 16)
        Me.lblTaxAmt.TabIndex = 0
        Me.lblTaxAmt.Text = "lblTaxAmt"
        '
        'cmbTaxable
        '
        Me.cmbTaxable.Location = New System.Drawing.Point(346, 30)
        Me.cmbTaxable.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbTaxable.Name = "cmbTaxable"
        Me.cmbTaxable.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbTaxable.Size = New System.Drawing.Size(140, 22)
        Me.cmbTaxable.TabIndex = 35
        '
        'xtpValuation
        '
        Me.xtpValuation.Controls.Add(Me.gcValuation)
        Me.xtpValuation.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.xtpValuation.Name = "xtpValuation"
        Me.xtpValuation.Size = New System.Drawing.Size(1096, 379)
        Me.xtpValuation.Text = "xtpValuation"
        '
        'gcValuation
        '
        Me.gcValuation.Controls.Add(Me.txtPLUnGnLAFS)
        Me.gcValuation.Controls.Add(Me.lblPLUnGnLAFS)
        Me.gcValuation.Controls.Add(Me.lblBSUnGnLAFS)
        Me.gcValuation.Controls.Add(Me.TxtBSUnGnLAFS)
        Me.gcValuation.Controls.Add(Me.txtBSUnFXGnL)
        Me.gcValuation.Controls.Add(Me.txtIncDebt)
        Me.gcValuation.Controls.Add(Me.txtCTUnFXGnL)
        Me.gcValuation.Controls.Add(Me.lblUnFXGnL)
        Me.gcValuation.Controls.Add(Me.txtCTUnGnL)
        Me.gcValuation.Controls.Add(Me.lblCTUnGnL)
        Me.gcValuation.Controls.Add(Me.txtCTInVal)
        Me.gcValuation.Controls.Add(Me.lblCTInVal)
        Me.gcValuation.Controls.Add(Me.txtCTAccre)
        Me.gcValuation.Controls.Add(Me.lblCTAccre)
        Me.gcValuation.Controls.Add(Me.txtCTAmort)
        Me.gcValuation.Controls.Add(Me.lblCTAmort)
        Me.gcValuation.Controls.Add(Me.txtPLUnFXGnL)
        Me.gcValuation.Controls.Add(Me.lblPLUnFXGnL)
        Me.gcValuation.Controls.Add(Me.txtPLUnGnL)
        Me.gcValuation.Controls.Add(Me.lblPLUnGnL)
        Me.gcValuation.Controls.Add(Me.txtPLInVal)
        Me.gcValuation.Controls.Add(Me.lblPLInVal)
        Me.gcValuation.Controls.Add(Me.txtPLAccre)
        Me.gcValuation.Controls.Add(Me.lblPLAccre)
        Me.gcValuation.Controls.Add(Me.txtPLAmort)
        Me.gcValuation.Controls.Add(Me.lblPLAmort)
        Me.gcValuation.Controls.Add(Me.lblBSUnFXGnL)
        Me.gcValuation.Controls.Add(Me.lblBSUnGnL)
        Me.gcValuation.Controls.Add(Me.txtBSUnGnL)
        Me.gcValuation.Controls.Add(Me.lblBSIncDebt)
        Me.gcValuation.Controls.Add(Me.txtBSAccre)
        Me.gcValuation.Controls.Add(Me.txtBSAmort)
        Me.gcValuation.Controls.Add(Me.lblBSAccre)
        Me.gcValuation.Controls.Add(Me.lblBSAmort)
        Me.gcValuation.Controls.Add(Me.cmbIncDebt)
        Me.gcValuation.Controls.Add(Me.cmbBSUnFXGnL)
        Me.gcValuation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcValuation.Location = New System.Drawing.Point(0, 0)
        Me.gcValuation.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcValuation.Name = "gcValuation"
        Me.gcValuation.Size = New System.Drawing.Size(1096, 379)
        Me.gcValuation.TabIndex = 80
        Me.gcValuation.Text = "gcValuation"
        '
        'txtPLUnGnLAFS
        '
        Me.txtPLUnGnLAFS.Location = New System.Drawing.Point(866, 64)
        Me.txtPLUnGnLAFS.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtPLUnGnLAFS.Name = "txtPLUnGnLAFS"
        Me.txtPLUnGnLAFS.Properties.ReadOnly = True
        Me.txtPLUnGnLAFS.Size = New System.Drawing.Size(140, 22)
        Me.txtPLUnGnLAFS.TabIndex = 45
        '
        'lblPLUnGnLAFS
        '
        Me.lblPLUnGnLAFS.Location = New System.Drawing.Point(558, 68)
        Me.lblPLUnGnLAFS.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblPLUnGnLAFS.Name = "lblPLUnGnLAFS"
        Me.lblPLUnGnLAFS.Size = New System.Drawing.Size(85, 16)
        Me.lblPLUnGnLAFS.TabIndex = 44
        Me.lblPLUnGnLAFS.Text = "lblPLUnGnLAFS"
        '
        'lblBSUnGnLAFS
        '
        Me.lblBSUnGnLAFS.Location = New System.Drawing.Point(28, 164)
        Me.lblBSUnGnLAFS.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblBSUnGnLAFS.Name = "lblBSUnGnLAFS"
        Me.lblBSUnGnLAFS.Size = New System.Drawing.Size(87, 16)
        Me.lblBSUnGnLAFS.TabIndex = 43
        Me.lblBSUnGnLAFS.Text = "lblBSUnGnLAFS"
        '
        'TxtBSUnGnLAFS
        '
        Me.TxtBSUnGnLAFS.Location = New System.Drawing.Point(346, 160)
        Me.TxtBSUnGnLAFS.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtBSUnGnLAFS.Name = "TxtBSUnGnLAFS"
        Me.TxtBSUnGnLAFS.Properties.ReadOnly = True
        Me.TxtBSUnGnLAFS.Size = New System.Drawing.Size(140, 22)
        Me.TxtBSUnGnLAFS.TabIndex = 42
        '
        'txtBSUnFXGnL
        '
        Me.txtBSUnFXGnL.Location = New System.Drawing.Point(346, 192)
        Me.txtBSUnFXGnL.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtBSUnFXGnL.Name = "txtBSUnFXGnL"
        Me.txtBSUnFXGnL.Properties.ReadOnly = True
        Me.txtBSUnFXGnL.Size = New System.Drawing.Size(140, 22)
        Me.txtBSUnFXGnL.TabIndex = 36
        '
        'txtIncDebt
        '
        Me.txtIncDebt.Location = New System.Drawing.Point(346, 96)
        Me.txtIncDebt.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtIncDebt.Name = "txtIncDebt"
        Me.txtIncDebt.Properties.ReadOnly = True
        Me.txtIncDebt.Size = New System.Drawing.Size(140, 22)
        Me.txtIncDebt.TabIndex = 35
        '
        'txtCTUnFXGnL
        '
        Me.txtCTUnFXGnL.Location = New System.Drawing.Point(866, 252)
        Me.txtCTUnFXGnL.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtCTUnFXGnL.Name = "txtCTUnFXGnL"
        Me.txtCTUnFXGnL.Properties.ReadOnly = True
        Me.txtCTUnFXGnL.Size = New System.Drawing.Size(140, 22)
        Me.txtCTUnFXGnL.TabIndex = 29
        '
        'lblUnFXGnL
        '
        Me.lblUnFXGnL.Location = New System.Drawing.Point(558, 260)
        Me.lblUnFXGnL.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblUnFXGnL.Name = "lblUnFXGnL"
        Me.lblUnFXGnL.Size = New System.Drawing.Size(64, 16)
        Me.lblUnFXGnL.TabIndex = 28
        Me.lblUnFXGnL.Text = "lblUnFXGnL"
        '
        'txtCTUnGnL
        '
        Me.txtCTUnGnL.Location = New System.Drawing.Point(866, 223)
        Me.txtCTUnGnL.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtCTUnGnL.Name = "txtCTUnGnL"
        Me.txtCTUnGnL.Properties.ReadOnly = True
        Me.txtCTUnGnL.Size = New System.Drawing.Size(140, 22)
        Me.txtCTUnGnL.TabIndex = 27
        '
        'lblCTUnGnL
        '
        Me.lblCTUnGnL.Location = New System.Drawing.Point(558, 230)
        Me.lblCTUnGnL.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblCTUnGnL.Name = "lblCTUnGnL"
        Me.lblCTUnGnL.Size = New System.Drawing.Size(65, 16)
        Me.lblCTUnGnL.TabIndex = 26
        Me.lblCTUnGnL.Text = "lblCTUnGnL"
        '
        'txtCTInVal
        '
        Me.txtCTInVal.Location = New System.Drawing.Point(866, 191)
        Me.txtCTInVal.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtCTInVal.Name = "txtCTInVal"
        Me.txtCTInVal.Properties.ReadOnly = True
        Me.txtCTInVal.Size = New System.Drawing.Size(140, 22)
        Me.txtCTInVal.TabIndex = 25
        '
        'lblCTInVal
        '
        Me.lblCTInVal.Location = New System.Drawing.Point(558, 198)
        Me.lblCTInVal.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblCTInVal.Name = "lblCTInVal"
        Me.lblCTInVal.Size = New System.Drawing.Size(58, 16)
        Me.lblCTInVal.TabIndex = 24
        Me.lblCTInVal.Text = "lblCTInVal"
        '
        'txtCTAccre
        '
        Me.txtCTAccre.Location = New System.Drawing.Point(866, 159)
        Me.txtCTAccre.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtCTAccre.Name = "txtCTAccre"
        Me.txtCTAccre.Properties.ReadOnly = True
        Me.txtCTAccre.Size = New System.Drawing.Size(140, 22)
        Me.txtCTAccre.TabIndex = 23
        '
        'lblCTAccre
        '
        Me.lblCTAccre.Location = New System.Drawing.Point(558, 166)
        Me.lblCTAccre.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblCTAccre.Name = "lblCTAccre"
        Me.lblCTAccre.Size = New System.Drawing.Size(61, 16)
        Me.lblCTAccre.TabIndex = 22
        Me.lblCTAccre.Text = "lblCTAccre"
        '
        'txtCTAmort
        '
        Me.txtCTAmort.Location = New System.Drawing.Point(866, 127)
        Me.txtCTAmort.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtCTAmort.Name = "txtCTAmort"
        Me.txtCTAmort.Properties.ReadOnly = True
        Me.txtCTAmort.Size = New System.Drawing.Size(140, 22)
        Me.txtCTAmort.TabIndex = 21
        '
        'lblCTAmort
        '
        Me.lblCTAmort.Location = New System.Drawing.Point(558, 134)
        Me.lblCTAmort.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblCTAmort.Name = "lblCTAmort"
        Me.lblCTAmort.Size = New System.Drawing.Size(64, 16)
        Me.lblCTAmort.TabIndex = 20
        Me.lblCTAmort.Text = "lblCTAmort"
        '
        'txtPLUnFXGnL
        '
        Me.txtPLUnFXGnL.Location = New System.Drawing.Point(866, 96)
        Me.txtPLUnFXGnL.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtPLUnFXGnL.Name = "txtPLUnFXGnL"
        Me.txtPLUnFXGnL.Properties.ReadOnly = True
        Me.txtPLUnFXGnL.Size = New System.Drawing.Size(140, 22)
        Me.txtPLUnFXGnL.TabIndex = 19
        '
        'lblPLUnFXGnL
        '
        Me.lblPLUnFXGnL.Location = New System.Drawing.Point(558, 100)
        Me.lblPLUnFXGnL.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblPLUnFXGnL.Name = "lblPLUnFXGnL"
        Me.lblPLUnFXGnL.Size = New System.Drawing.Size(77, 16)
        Me.lblPLUnFXGnL.TabIndex = 18
        Me.lblPLUnFXGnL.Text = "lblPLUnFXGnL"
        '
        'txtPLUnGnL
        '
        Me.txtPLUnGnL.Location = New System.Drawing.Point(866, 32)
        Me.txtPLUnGnL.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtPLUnGnL.Name = "txtPLUnGnL"
        Me.txtPLUnGnL.Properties.ReadOnly = True
        Me.txtPLUnGnL.Size = New System.Drawing.Size(140, 22)
        Me.txtPLUnGnL.TabIndex = 17
        '
        'lblPLUnGnL
        '
        Me.lblPLUnGnL.Location = New System.Drawing.Point(558, 36)
        Me.lblPLUnGnL.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblPLUnGnL.Name = "lblPLUnGnL"
        Me.lblPLUnGnL.Size = New System.Drawing.Size(62, 16)
        Me.lblPLUnGnL.TabIndex = 16
        Me.lblPLUnGnL.Text = "lblPLUnGnL"
        '
        'txtPLInVal
        '
        Me.txtPLInVal.Location = New System.Drawing.Point(346, 287)
        Me.txtPLInVal.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtPLInVal.Name = "txtPLInVal"
        Me.txtPLInVal.Properties.ReadOnly = True
        Me.txtPLInVal.Size = New System.Drawing.Size(140, 22)
        Me.txtPLInVal.TabIndex = 15
        '
        'lblPLInVal
        '
        Me.lblPLInVal.Location = New System.Drawing.Point(28, 290)
        Me.lblPLInVal.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblPLInVal.Name = "lblPLInVal"
        Me.lblPLInVal.Size = New System.Drawing.Size(55, 16)
        Me.lblPLInVal.TabIndex = 14
        Me.lblPLInVal.Text = "lblPLInVal"
        '
        'txtPLAccre
        '
        Me.txtPLAccre.Location = New System.Drawing.Point(346, 255)
        Me.txtPLAccre.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtPLAccre.Name = "txtPLAccre"
        Me.txtPLAccre.Properties.ReadOnly = True
        Me.txtPLAccre.Size = New System.Drawing.Size(140, 22)
        Me.txtPLAccre.TabIndex = 13
        '
        'lblPLAccre
        '
        Me.lblPLAccre.Location = New System.Drawing.Point(28, 258)
        Me.lblPLAccre.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblPLAccre.Name = "lblPLAccre"
        Me.lblPLAccre.Size = New System.Drawing.Size(58, 16)
        Me.lblPLAccre.TabIndex = 12
        Me.lblPLAccre.Text = "lblPLAccre"
        '
        'txtPLAmort
        '
        Me.txtPLAmort.Location = New System.Drawing.Point(346, 225)
        Me.txtPLAmort.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtPLAmort.Name = "txtPLAmort"
        Me.txtPLAmort.Properties.ReadOnly = True
        Me.txtPLAmort.Size = New System.Drawing.Size(140, 22)
        Me.txtPLAmort.TabIndex = 11
        '
        'lblPLAmort
        '
        Me.lblPLAmort.Location = New System.Drawing.Point(28, 229)
        Me.lblPLAmort.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblPLAmort.Name = "lblPLAmort"
        Me.lblPLAmort.Size = New System.Drawing.Size(61, 16)
        Me.lblPLAmort.TabIndex = 10
        Me.lblPLAmort.Text = "lblPLAmort"
        '
        'lblBSUnFXGnL
        '
        Me.lblBSUnFXGnL.Location = New System.Drawing.Point(28, 194)
        Me.lblBSUnFXGnL.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblBSUnFXGnL.Name = "lblBSUnFXGnL"
        Me.lblBSUnFXGnL.Size = New System.Drawing.Size(79, 16)
        Me.lblBSUnFXGnL.TabIndex = 8
        Me.lblBSUnFXGnL.Text = "lblBSUnFXGnL"
        '
        'lblBSUnGnL
        '
        Me.lblBSUnGnL.Location = New System.Drawing.Point(28, 132)
        Me.lblBSUnGnL.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblBSUnGnL.Name = "lblBSUnGnL"
        Me.lblBSUnGnL.Size = New System.Drawing.Size(64, 16)
        Me.lblBSUnGnL.TabIndex = 7
        Me.lblBSUnGnL.Text = "lblBSUnGnL"
        '
        'txtBSUnGnL
        '
        Me.txtBSUnGnL.Location = New System.Drawing.Point(346, 128)
        Me.txtBSUnGnL.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtBSUnGnL.Name = "txtBSUnGnL"
        Me.txtBSUnGnL.Properties.ReadOnly = True
        Me.txtBSUnGnL.Size = New System.Drawing.Size(140, 22)
        Me.txtBSUnGnL.TabIndex = 6
        '
        'lblBSIncDebt
        '
        Me.lblBSIncDebt.Location = New System.Drawing.Point(28, 100)
        Me.lblBSIncDebt.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblBSIncDebt.Name = "lblBSIncDebt"
        Me.lblBSIncDebt.Size = New System.Drawing.Size(71, 16)
        Me.lblBSIncDebt.TabIndex = 4
        Me.lblBSIncDebt.Text = "lblBSIncDebt"
        '
        'txtBSAccre
        '
        Me.txtBSAccre.Location = New System.Drawing.Point(346, 64)
        Me.txtBSAccre.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtBSAccre.Name = "txtBSAccre"
        Me.txtBSAccre.Properties.ReadOnly = True
        Me.txtBSAccre.Size = New System.Drawing.Size(140, 22)
        Me.txtBSAccre.TabIndex = 3
        '
        'txtBSAmort
        '
        Me.txtBSAmort.Location = New System.Drawing.Point(346, 31)
        Me.txtBSAmort.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtBSAmort.Name = "txtBSAmort"
        Me.txtBSAmort.Properties.ReadOnly = True
        Me.txtBSAmort.Size = New System.Drawing.Size(140, 22)
        Me.txtBSAmort.TabIndex = 2
        '
        'lblBSAccre
        '
        Me.lblBSAccre.Location = New System.Drawing.Point(28, 68)
        Me.lblBSAccre.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblBSAccre.Name = "lblBSAccre"
        Me.lblBSAccre.Size = New System.Drawing.Size(60, 16)
        Me.lblBSAccre.TabIndex = 1
        Me.lblBSAccre.Text = "lblBSAccre"
        '
        'lblBSAmort
        '
        Me.lblBSAmort.Location = New System.Drawing.Point(28, 34)
        Me.lblBSAmort.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblBSAmort.Name = "lblBSAmort"
        Me.lblBSAmort.Size = New System.Drawing.Size(63, 16)
        Me.lblBSAmort.TabIndex = 0
        Me.lblBSAmort.Text = "lblBSAmort"
        '
        'cmbIncDebt
        '
        Me.cmbIncDebt.Location = New System.Drawing.Point(346, 96)
        Me.cmbIncDebt.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbIncDebt.Name = "cmbIncDebt"
        Me.cmbIncDebt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbIncDebt.Properties.DropDownRows = 8
        Me.cmbIncDebt.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbIncDebt.Properties.HotTrackItems = False
        Me.cmbIncDebt.Properties.NullText = ""
        Me.cmbIncDebt.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbIncDebt.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbIncDebt.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbIncDebt.Size = New System.Drawing.Size(140, 22)
        Me.cmbIncDebt.TabIndex = 39
        '
        'cmbBSUnFXGnL
        '
        Me.cmbBSUnFXGnL.Location = New System.Drawing.Point(346, 192)
        Me.cmbBSUnFXGnL.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbBSUnFXGnL.Name = "cmbBSUnFXGnL"
        Me.cmbBSUnFXGnL.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbBSUnFXGnL.Size = New System.Drawing.Size(140, 22)
        Me.cmbBSUnFXGnL.TabIndex = 41
        '
        'xtpFreeForm
        '
        Me.xtpFreeForm.Controls.Add(Me.gcFreeForm)
        Me.xtpFreeForm.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.xtpFreeForm.Name = "xtpFreeForm"
        Me.xtpFreeForm.Size = New System.Drawing.Size(1096, 379)
        Me.xtpFreeForm.Text = "xtpFreeForm"
        '
        'gcFreeForm
        '
        Me.gcFreeForm.Controls.Add(Me.txtRLoss)
        Me.gcFreeForm.Controls.Add(Me.txtRFXLoss)
        Me.gcFreeForm.Controls.Add(Me.txtTrCred)
        Me.gcFreeForm.Controls.Add(Me.txtTrDebt)
        Me.gcFreeForm.Controls.Add(Me.lblRLoss)
        Me.gcFreeForm.Controls.Add(Me.lblRFXLoss)
        Me.gcFreeForm.Controls.Add(Me.lblTrCred)
        Me.gcFreeForm.Controls.Add(Me.lblTrDebt)
        Me.gcFreeForm.Controls.Add(Me.cmbRFXLoss)
        Me.gcFreeForm.Controls.Add(Me.cmbRLoss)
        Me.gcFreeForm.Controls.Add(Me.cmbTrCred)
        Me.gcFreeForm.Controls.Add(Me.cmbTrDebt)
        Me.gcFreeForm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcFreeForm.Location = New System.Drawing.Point(0, 0)
        Me.gcFreeForm.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcFreeForm.Name = "gcFreeForm"
        Me.gcFreeForm.Size = New System.Drawing.Size(1096, 379)
        Me.gcFreeForm.TabIndex = 81
        Me.gcFreeForm.Text = "gcFreeForm"
        '
        'txtRLoss
        '
        Me.txtRLoss.Location = New System.Drawing.Point(866, 63)
        Me.txtRLoss.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtRLoss.Name = "txtRLoss"
        Me.txtRLoss.Properties.ReadOnly = True
        Me.txtRLoss.Size = New System.Drawing.Size(140, 22)
        Me.txtRLoss.TabIndex = 45
        '
        'txtRFXLoss
        '
        Me.txtRFXLoss.Location = New System.Drawing.Point(866, 31)
        Me.txtRFXLoss.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtRFXLoss.Name = "txtRFXLoss"
        Me.txtRFXLoss.Properties.ReadOnly = True
        Me.txtRFXLoss.Size = New System.Drawing.Size(140, 22)
        Me.txtRFXLoss.TabIndex = 44
        '
        'txtTrCred
        '
        Me.txtTrCred.Location = New System.Drawing.Point(346, 63)
        Me.txtTrCred.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtTrCred.Name = "txtTrCred"
        Me.txtTrCred.Properties.ReadOnly = True
        Me.txtTrCred.Size = New System.Drawing.Size(140, 22)
        Me.txtTrCred.TabIndex = 43
        '
        'txtTrDebt
        '
        Me.txtTrDebt.Location = New System.Drawing.Point(346, 31)
        Me.txtTrDebt.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtTrDebt.Name = "txtTrDebt"
        Me.txtTrDebt.Properties.ReadOnly = True
        Me.txtTrDebt.Size = New System.Drawing.Size(140, 22)
        Me.txtTrDebt.TabIndex = 42
        '
        'lblRLoss
        '
        Me.lblRLoss.Location = New System.Drawing.Point(558, 66)
        Me.lblRLoss.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblRLoss.Name = "lblRLoss"
        Me.lblRLoss.Size = New System.Drawing.Size(46, 16)
        Me.lblRLoss.TabIndex = 5
        Me.lblRLoss.Text = "lblRLoss"
        '
        'lblRFXLoss
        '
        Me.lblRFXLoss.Location = New System.Drawing.Point(558, 33)
        Me.lblRFXLoss.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblRFXLoss.Name = "lblRFXLoss"
        Me.lblRFXLoss.Size = New System.Drawing.Size(61, 16)
        Me.lblRFXLoss.TabIndex = 4
        Me.lblRFXLoss.Text = "lblRFXLoss"
        '
        'lblTrCred
        '
        Me.lblTrCred.Location = New System.Drawing.Point(28, 66)
        Me.lblTrCred.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblTrCred.Name = "lblTrCred"
        Me.lblTrCred.Size = New System.Drawing.Size(53, 16)
        Me.lblTrCred.TabIndex = 2
        Me.lblTrCred.Text = "lblTrCred"
        '
        'lblTrDebt
        '
        Me.lblTrDebt.Location = New System.Drawing.Point(28, 33)
        Me.lblTrDebt.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblTrDebt.Name = "lblTrDebt"
        Me.lblTrDebt.Size = New System.Drawing.Size(52, 16)
        Me.lblTrDebt.TabIndex = 1
        Me.lblTrDebt.Text = "lblTrDebt"
        '
        'cmbRFXLoss
        '
        Me.cmbRFXLoss.Location = New System.Drawing.Point(866, 31)
        Me.cmbRFXLoss.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbRFXLoss.Name = "cmbRFXLoss"
        Me.cmbRFXLoss.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbRFXLoss.Properties.DropDownRows = 8
        Me.cmbRFXLoss.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbRFXLoss.Properties.HotTrackItems = False
        Me.cmbRFXLoss.Properties.NullText = ""
        Me.cmbRFXLoss.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbRFXLoss.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbRFXLoss.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbRFXLoss.Size = New System.Drawing.Size(140, 22)
        Me.cmbRFXLoss.TabIndex = 50
        '
        'cmbRLoss
        '
        Me.cmbRLoss.Location = New System.Drawing.Point(866, 63)
        Me.cmbRLoss.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbRLoss.Name = "cmbRLoss"
        Me.cmbRLoss.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbRLoss.Properties.DropDownRows = 8
        Me.cmbRLoss.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbRLoss.Properties.HotTrackItems = False
        Me.cmbRLoss.Properties.NullText = ""
        Me.cmbRLoss.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbRLoss.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbRLoss.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbRLoss.Size = New System.Drawing.Size(140, 22)
        Me.cmbRLoss.TabIndex = 51
        '
        'cmbTrCred
        '
        Me.cmbTrCred.Location = New System.Drawing.Point(346, 63)
        Me.cmbTrCred.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbTrCred.Name = "cmbTrCred"
        Me.cmbTrCred.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbTrCred.Properties.DropDownRows = 8
        Me.cmbTrCred.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbTrCred.Properties.HotTrackItems = False
        Me.cmbTrCred.Properties.NullText = ""
        Me.cmbTrCred.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbTrCred.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbTrCred.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbTrCred.Size = New System.Drawing.Size(140, 22)
        Me.cmbTrCred.TabIndex = 52
        '
        'cmbTrDebt
        '
        Me.cmbTrDebt.Location = New System.Drawing.Point(346, 31)
        Me.cmbTrDebt.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbTrDebt.Name = "cmbTrDebt"
        Me.cmbTrDebt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbTrDebt.Properties.DropDownRows = 8
        Me.cmbTrDebt.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbTrDebt.Properties.HotTrackItems = False
        Me.cmbTrDebt.Properties.NullText = ""
        Me.cmbTrDebt.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbTrDebt.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbTrDebt.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbTrDebt.Size = New System.Drawing.Size(140, 22)
        Me.cmbTrDebt.TabIndex = 53
        '
        'xtpReserve
        '
        Me.xtpReserve.Controls.Add(Me.gcReserve)
        Me.xtpReserve.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.xtpReserve.Name = "xtpReserve"
        Me.xtpReserve.Size = New System.Drawing.Size(1096, 379)
        Me.xtpReserve.Text = "xtpReserve"
        '
        'gcReserve
        '
        Me.gcReserve.Controls.Add(Me.lblFXControl)
        Me.gcReserve.Controls.Add(Me.txtFXControl)
        Me.gcReserve.Controls.Add(Me.txtCustCred)
        Me.gcReserve.Controls.Add(Me.lblCustCred)
        Me.gcReserve.Controls.Add(Me.txtCustDebt)
        Me.gcReserve.Controls.Add(Me.lblCustDebt)
        Me.gcReserve.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcReserve.Location = New System.Drawing.Point(0, 0)
        Me.gcReserve.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcReserve.Name = "gcReserve"
        Me.gcReserve.Size = New System.Drawing.Size(1096, 379)
        Me.gcReserve.TabIndex = 82
        Me.gcReserve.Text = "gcReserve"
        '
        'lblFXControl
        '
        Me.lblFXControl.Location = New System.Drawing.Point(28, 71)
        Me.lblFXControl.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblFXControl.Name = "lblFXControl"
        Me.lblFXControl.Size = New System.Drawing.Size(69, 16)
        Me.lblFXControl.TabIndex = 5
        Me.lblFXControl.Text = "lblFXControl"
        '
        'txtFXControl
        '
        Me.txtFXControl.Location = New System.Drawing.Point(346, 68)
        Me.txtFXControl.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtFXControl.Name = "txtFXControl"
        Me.txtFXControl.Properties.ReadOnly = True
        Me.txtFXControl.Size = New System.Drawing.Size(140, 22)
        Me.txtFXControl.TabIndex = 4
        '
        'txtCustCred
        '
        Me.txtCustCred.Location = New System.Drawing.Point(866, 36)
        Me.txtCustCred.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtCustCred.Name = "txtCustCred"
        Me.txtCustCred.Properties.ReadOnly = True
        Me.txtCustCred.Size = New System.Drawing.Size(140, 22)
        Me.txtCustCred.TabIndex = 3
        '
        'lblCustCred
        '
        Me.lblCustCred.Location = New System.Drawing.Point(558, 39)
        Me.lblCustCred.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblCustCred.Name = "lblCustCred"
        Me.lblCustCred.Size = New System.Drawing.Size(65, 16)
        Me.lblCustCred.TabIndex = 2
        Me.lblCustCred.Text = "lblCustCred"
        '
        'txtCustDebt
        '
        Me.txtCustDebt.Location = New System.Drawing.Point(346, 36)
        Me.txtCustDebt.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtCustDebt.Name = "txtCustDebt"
        Me.txtCustDebt.Properties.ReadOnly = True
        Me.txtCustDebt.Size = New System.Drawing.Size(140, 22)
        Me.txtCustDebt.TabIndex = 1
        '
        'lblCustDebt
        '
        Me.lblCustDebt.Location = New System.Drawing.Point(28, 39)
        Me.lblCustDebt.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblCustDebt.Name = "lblCustDebt"
        Me.lblCustDebt.Size = New System.Drawing.Size(64, 16)
        Me.lblCustDebt.TabIndex = 0
        Me.lblCustDebt.Text = "lblCustDebt"
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.btnNew)
        Me.PanelControl2.Controls.Add(Me.btnSave)
        Me.PanelControl2.Controls.Add(Me.btnCancel)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(2, 415)
        Me.PanelControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1103, 78)
        Me.PanelControl2.TabIndex = 83
        '
        'btnNew
        '
        Me.btnNew.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnNew.ImageOptions.Image = CType(resources.GetObject("btnNew.ImageOptions.Image"), System.Drawing.Image)
        Me.btnNew.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnNew.Location = New System.Drawing.Point(786, 2)
        Me.btnNew.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(105, 74)
        Me.btnNew.TabIndex = 82
        Me.btnNew.Text = "btnNew"
        '
        'btnSave
        '
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSave.Enabled = False
        Me.btnSave.ImageOptions.Image = CType(resources.GetObject("btnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSave.Location = New System.Drawing.Point(891, 2)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(105, 74)
        Me.btnSave.TabIndex = 73
        Me.btnSave.Text = "btnSave"
        '
        'btnCancel
        '
        Me.btnCancel.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnCancel.ImageOptions.Image = CType(resources.GetObject("btnCancel.ImageOptions.Image"), System.Drawing.Image)
        Me.btnCancel.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnCancel.Location = New System.Drawing.Point(996, 2)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(105, 74)
        Me.btnCancel.TabIndex = 74
        Me.btnCancel.Text = "btnCancel"
        '
        'dvpSave
        '
        Me.dvpSave.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'txtInvType
        '
        Me.txtInvType.Enabled = False
        Me.txtInvType.Location = New System.Drawing.Point(257, 73)
        Me.txtInvType.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtInvType.Name = "txtInvType"
        Me.txtInvType.Properties.MaxLength = 3
        Me.txtInvType.Size = New System.Drawing.Size(97, 22)
        Me.txtInvType.TabIndex = 35
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.txtInvType, ConditionValidationRule4)
        '
        'UcRPGLCodeSdf
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.gcAccountDetails)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "UcRPGLCodeSdf"
        Me.Size = New System.Drawing.Size(1107, 658)
        CType(Me.txtDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CMBAccType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcAccountDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcAccountDetails.ResumeLayout(False)
        Me.gcAccountDetails.PerformLayout()
        CType(Me.txtProdCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAccType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.XtcGLCode, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtcGLCode.ResumeLayout(False)
        Me.xtpTransaction.ResumeLayout(False)
        CType(Me.gcTransaction, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcTransaction.ResumeLayout(False)
        Me.gcTransaction.PerformLayout()
        CType(Me.txtPreAcq.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFXGain.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIncome.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAccretion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAmort.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGains.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPreAcq.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xtpDividend.ResumeLayout(False)
        CType(Me.gcDividend, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcDividend.ResumeLayout(False)
        Me.gcDividend.PerformLayout()
        CType(Me.txtTaxable.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTaxRecover.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFee.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTaxExempt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbTaxable.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xtpValuation.ResumeLayout(False)
        CType(Me.gcValuation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcValuation.ResumeLayout(False)
        Me.gcValuation.PerformLayout()
        CType(Me.txtPLUnGnLAFS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtBSUnGnLAFS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBSUnFXGnL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIncDebt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCTUnFXGnL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCTUnGnL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCTInVal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCTAccre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCTAmort.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPLUnFXGnL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPLUnGnL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPLInVal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPLAccre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPLAmort.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBSUnGnL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBSAccre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBSAmort.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbIncDebt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbBSUnFXGnL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xtpFreeForm.ResumeLayout(False)
        CType(Me.gcFreeForm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcFreeForm.ResumeLayout(False)
        Me.gcFreeForm.PerformLayout()
        CType(Me.txtRLoss.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRFXLoss.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTrCred.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTrDebt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbRFXLoss.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbRLoss.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbTrCred.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbTrDebt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xtpReserve.ResumeLayout(False)
        CType(Me.gcReserve, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcReserve.ResumeLayout(False)
        Me.gcReserve.PerformLayout()
        CType(Me.txtFXControl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCustCred.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCustDebt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.dvpSave, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInvType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
