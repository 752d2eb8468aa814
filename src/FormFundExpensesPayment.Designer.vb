<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormFundExpensesPayment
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
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormFundExpensesPayment))
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule7 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule8 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule11 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule12 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule13 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule17 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule18 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.rtbPaymentPeriod = New System.Windows.Forms.RichTextBox()
        Me.lblFundName = New DevExpress.XtraEditors.LabelControl()
        Me.lblPaymentPeriod = New DevExpress.XtraEditors.LabelControl()
        Me.lblFundDesc = New DevExpress.XtraEditors.LabelControl()
        Me.lblPaymentDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblFundCode = New DevExpress.XtraEditors.LabelControl()
        Me.dvpSave = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.cmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.cmbExpType = New FendarenControls.FendarenLookUpEdit()
        Me.cmbPayeeCode = New FendarenControls.FendarenLookUpEdit()
        Me.cmbPayeeBankAccNo = New FendarenControls.FendarenLookUpEdit()
        Me.cmbPayeeBankCPCode = New FendarenControls.FendarenLookUpEdit()
        Me.cmbPayCurrency = New FendarenControls.FendarenLookUpEdit()
        Me.cmbPaymentMode = New FendarenControls.FendarenLookUpEdit()
        Me.dtInvoiceDate = New DevExpress.XtraEditors.DateEdit()
        Me.dtPaymentDate = New DevExpress.XtraEditors.DateEdit()
        Me.CalcTotAmount = New DevExpress.XtraEditors.CalcEdit()
        Me.gcGSTEntry = New DevExpress.XtraEditors.GroupControl()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.grpEntryDetails = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl3 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.chkNoMJ = New DevExpress.XtraEditors.CheckEdit()
        Me.lblNoMJ = New DevExpress.XtraEditors.LabelControl()
        Me.lblInvoiceNo = New DevExpress.XtraEditors.LabelControl()
        Me.txtInvoiceNo = New DevExpress.XtraEditors.TextEdit()
        Me.rtbPayeeEmail = New System.Windows.Forms.RichTextBox()
        Me.lblPayeeEmail = New DevExpress.XtraEditors.LabelControl()
        Me.rtbPayeeBankAccName = New System.Windows.Forms.RichTextBox()
        Me.lblTotAmount = New DevExpress.XtraEditors.LabelControl()
        Me.lblSSTGSTRate = New DevExpress.XtraEditors.LabelControl()
        Me.CalcSSTGSTRate = New DevExpress.XtraEditors.CalcEdit()
        Me.lblSSTGST = New DevExpress.XtraEditors.LabelControl()
        Me.CalcSSTGST = New DevExpress.XtraEditors.CalcEdit()
        Me.lblOutofPocketExp = New DevExpress.XtraEditors.LabelControl()
        Me.CalcOutofPocketExp = New DevExpress.XtraEditors.CalcEdit()
        Me.lblMngRebate = New DevExpress.XtraEditors.LabelControl()
        Me.CalcMngRebate = New DevExpress.XtraEditors.CalcEdit()
        Me.lblPayment = New DevExpress.XtraEditors.LabelControl()
        Me.CalcAmount = New DevExpress.XtraEditors.CalcEdit()
        Me.lblPaymentMode = New DevExpress.XtraEditors.LabelControl()
        Me.lblPayCurrency = New DevExpress.XtraEditors.LabelControl()
        Me.lblPayeeBankCPCode = New DevExpress.XtraEditors.LabelControl()
        Me.lblPayeeBankAccName = New DevExpress.XtraEditors.LabelControl()
        Me.lblPayeeBankAccNo = New DevExpress.XtraEditors.LabelControl()
        Me.rtbExtraDesc = New System.Windows.Forms.RichTextBox()
        Me.lblExtraDesc = New DevExpress.XtraEditors.LabelControl()
        Me.lblExpTypeDesc = New DevExpress.XtraEditors.LabelControl()
        Me.rtbExpTypeDesc = New System.Windows.Forms.RichTextBox()
        Me.lblPayeeCode = New DevExpress.XtraEditors.LabelControl()
        Me.lblExpType = New DevExpress.XtraEditors.LabelControl()
        Me.cmbPaymentID = New FendarenControls.FendarenLookUpEdit()
        Me.lblPaymentID = New DevExpress.XtraEditors.LabelControl()
        Me.lblInvoiceDate = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.cmbAccrualCurrency = New FendarenControls.FendarenLookUpEdit()
        Me.lblAccrualCurrency = New DevExpress.XtraEditors.LabelControl()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.dvpSave, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbExpType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPayeeCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPayeeBankAccNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPayeeBankCPCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPayCurrency.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPaymentMode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtInvoiceDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtInvoiceDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtPaymentDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtPaymentDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcTotAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcGSTEntry, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcGSTEntry.SuspendLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.grpEntryDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpEntryDetails.SuspendLayout()
        Me.XtraScrollableControl3.SuspendLayout()
        CType(Me.chkNoMJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInvoiceNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcSSTGSTRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcSSTGST.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcOutofPocketExp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcMngRebate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPaymentID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbAccrualCurrency.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.btnSave)
        Me.PanelControl3.Controls.Add(Me.rtbPaymentPeriod)
        Me.PanelControl3.Controls.Add(Me.lblFundName)
        Me.PanelControl3.Controls.Add(Me.lblPaymentPeriod)
        Me.PanelControl3.Controls.Add(Me.lblFundDesc)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl3.Location = New System.Drawing.Point(0, 533)
        Me.PanelControl3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(1199, 99)
        Me.PanelControl3.TabIndex = 24
        '
        'btnSave
        '
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSave.ImageOptions.Image = CType(resources.GetObject("btnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSave.Location = New System.Drawing.Point(1055, 2)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(142, 95)
        Me.btnSave.TabIndex = 25
        Me.btnSave.Text = "btnSave"
        '
        'rtbPaymentPeriod
        '
        Me.rtbPaymentPeriod.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.rtbPaymentPeriod.Location = New System.Drawing.Point(693, 20)
        Me.rtbPaymentPeriod.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.rtbPaymentPeriod.MaxLength = 100
        Me.rtbPaymentPeriod.Name = "rtbPaymentPeriod"
        Me.rtbPaymentPeriod.Size = New System.Drawing.Size(181, 26)
        Me.rtbPaymentPeriod.TabIndex = 11
        Me.rtbPaymentPeriod.Text = ""
        Me.rtbPaymentPeriod.Visible = False
        '
        'lblFundName
        '
        Me.lblFundName.Location = New System.Drawing.Point(554, 56)
        Me.lblFundName.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lblFundName.Name = "lblFundName"
        Me.lblFundName.Size = New System.Drawing.Size(93, 19)
        Me.lblFundName.TabIndex = 34
        Me.lblFundName.Text = "lblFundName"
        Me.lblFundName.Visible = False
        '
        'lblPaymentPeriod
        '
        Me.lblPaymentPeriod.Location = New System.Drawing.Point(531, 31)
        Me.lblPaymentPeriod.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lblPaymentPeriod.Name = "lblPaymentPeriod"
        Me.lblPaymentPeriod.Size = New System.Drawing.Size(123, 19)
        Me.lblPaymentPeriod.TabIndex = 27
        Me.lblPaymentPeriod.Text = "lblPaymentPeriod"
        Me.lblPaymentPeriod.Visible = False
        '
        'lblFundDesc
        '
        Me.lblFundDesc.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFundDesc.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.lblFundDesc.Appearance.Options.UseFont = True
        Me.lblFundDesc.Appearance.Options.UseForeColor = True
        Me.lblFundDesc.Location = New System.Drawing.Point(693, 56)
        Me.lblFundDesc.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lblFundDesc.Name = "lblFundDesc"
        Me.lblFundDesc.Size = New System.Drawing.Size(105, 21)
        Me.lblFundDesc.TabIndex = 333333
        Me.lblFundDesc.Text = "lblFundDesc"
        Me.lblFundDesc.Visible = False
        '
        'lblPaymentDate
        '
        Me.lblPaymentDate.Location = New System.Drawing.Point(78, 107)
        Me.lblPaymentDate.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lblPaymentDate.Name = "lblPaymentDate"
        Me.lblPaymentDate.Size = New System.Drawing.Size(110, 19)
        Me.lblPaymentDate.TabIndex = 333325
        Me.lblPaymentDate.Text = "lblPaymentDate"
        '
        'lblFundCode
        '
        Me.lblFundCode.Location = New System.Drawing.Point(78, 143)
        Me.lblFundCode.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lblFundCode.Name = "lblFundCode"
        Me.lblFundCode.Size = New System.Drawing.Size(88, 19)
        Me.lblFundCode.TabIndex = 22
        Me.lblFundCode.Text = "lblFundCode"
        '
        'dvpSave
        '
        '
        'cmbFundCode
        '
        Me.cmbFundCode.Location = New System.Drawing.Point(288, 139)
        Me.cmbFundCode.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFundCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbFundCode.Properties.DropDownRows = 8
        Me.cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFundCode.Properties.HotTrackItems = False
        Me.cmbFundCode.Properties.NullText = ""
        Me.cmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.Size = New System.Drawing.Size(214, 26)
        Me.cmbFundCode.TabIndex = 4
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.cmbFundCode, ConditionValidationRule3)
        '
        'cmbExpType
        '
        Me.cmbExpType.Location = New System.Drawing.Point(288, 175)
        Me.cmbExpType.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmbExpType.Name = "cmbExpType"
        Me.cmbExpType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbExpType.Properties.Appearance.Options.UseBackColor = True
        Me.cmbExpType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbExpType.Properties.DropDownRows = 8
        Me.cmbExpType.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbExpType.Properties.HotTrackItems = False
        Me.cmbExpType.Properties.NullText = ""
        Me.cmbExpType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbExpType.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbExpType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbExpType.Size = New System.Drawing.Size(214, 26)
        Me.cmbExpType.TabIndex = 5
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.cmbExpType, ConditionValidationRule4)
        '
        'cmbPayeeCode
        '
        Me.cmbPayeeCode.Enabled = False
        Me.cmbPayeeCode.Location = New System.Drawing.Point(288, 212)
        Me.cmbPayeeCode.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmbPayeeCode.Name = "cmbPayeeCode"
        Me.cmbPayeeCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbPayeeCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbPayeeCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbPayeeCode.Properties.DropDownRows = 8
        Me.cmbPayeeCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbPayeeCode.Properties.HotTrackItems = False
        Me.cmbPayeeCode.Properties.NullText = ""
        Me.cmbPayeeCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbPayeeCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbPayeeCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbPayeeCode.Size = New System.Drawing.Size(214, 26)
        Me.cmbPayeeCode.TabIndex = 6
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.cmbPayeeCode, ConditionValidationRule5)
        '
        'cmbPayeeBankAccNo
        '
        Me.cmbPayeeBankAccNo.Enabled = False
        Me.cmbPayeeBankAccNo.Location = New System.Drawing.Point(288, 322)
        Me.cmbPayeeBankAccNo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmbPayeeBankAccNo.Name = "cmbPayeeBankAccNo"
        Me.cmbPayeeBankAccNo.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbPayeeBankAccNo.Properties.Appearance.Options.UseBackColor = True
        Me.cmbPayeeBankAccNo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbPayeeBankAccNo.Properties.DropDownRows = 8
        Me.cmbPayeeBankAccNo.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbPayeeBankAccNo.Properties.HotTrackItems = False
        Me.cmbPayeeBankAccNo.Properties.NullText = ""
        Me.cmbPayeeBankAccNo.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbPayeeBankAccNo.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbPayeeBankAccNo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbPayeeBankAccNo.Size = New System.Drawing.Size(214, 26)
        Me.cmbPayeeBankAccNo.TabIndex = 9
        ConditionValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule7.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.cmbPayeeBankAccNo, ConditionValidationRule7)
        '
        'cmbPayeeBankCPCode
        '
        Me.cmbPayeeBankCPCode.Enabled = False
        Me.cmbPayeeBankCPCode.Location = New System.Drawing.Point(288, 285)
        Me.cmbPayeeBankCPCode.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmbPayeeBankCPCode.Name = "cmbPayeeBankCPCode"
        Me.cmbPayeeBankCPCode.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbPayeeBankCPCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbPayeeBankCPCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbPayeeBankCPCode.Properties.DropDownRows = 8
        Me.cmbPayeeBankCPCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbPayeeBankCPCode.Properties.HotTrackItems = False
        Me.cmbPayeeBankCPCode.Properties.NullText = ""
        Me.cmbPayeeBankCPCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbPayeeBankCPCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbPayeeBankCPCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbPayeeBankCPCode.Size = New System.Drawing.Size(214, 26)
        Me.cmbPayeeBankCPCode.TabIndex = 8
        ConditionValidationRule8.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule8.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.cmbPayeeBankCPCode, ConditionValidationRule8)
        '
        'cmbPayCurrency
        '
        Me.cmbPayCurrency.Location = New System.Drawing.Point(867, 195)
        Me.cmbPayCurrency.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmbPayCurrency.Name = "cmbPayCurrency"
        Me.cmbPayCurrency.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbPayCurrency.Properties.Appearance.Options.UseBackColor = True
        Me.cmbPayCurrency.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbPayCurrency.Properties.DropDownRows = 8
        Me.cmbPayCurrency.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbPayCurrency.Properties.HotTrackItems = False
        Me.cmbPayCurrency.Properties.NullText = ""
        Me.cmbPayCurrency.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbPayCurrency.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbPayCurrency.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbPayCurrency.Size = New System.Drawing.Size(214, 26)
        Me.cmbPayCurrency.TabIndex = 15
        ConditionValidationRule11.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule11.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.cmbPayCurrency, ConditionValidationRule11)
        '
        'cmbPaymentMode
        '
        Me.cmbPaymentMode.Location = New System.Drawing.Point(867, 230)
        Me.cmbPaymentMode.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmbPaymentMode.Name = "cmbPaymentMode"
        Me.cmbPaymentMode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbPaymentMode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbPaymentMode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbPaymentMode.Properties.DropDownRows = 8
        Me.cmbPaymentMode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbPaymentMode.Properties.HotTrackItems = False
        Me.cmbPaymentMode.Properties.NullText = ""
        Me.cmbPaymentMode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbPaymentMode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbPaymentMode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbPaymentMode.Size = New System.Drawing.Size(214, 26)
        Me.cmbPaymentMode.TabIndex = 16
        ConditionValidationRule12.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule12.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.cmbPaymentMode, ConditionValidationRule12)
        '
        'dtInvoiceDate
        '
        Me.dtInvoiceDate.EditValue = Nothing
        Me.dtInvoiceDate.Location = New System.Drawing.Point(288, 66)
        Me.dtInvoiceDate.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dtInvoiceDate.Name = "dtInvoiceDate"
        Me.dtInvoiceDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtInvoiceDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtInvoiceDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtInvoiceDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtInvoiceDate.Size = New System.Drawing.Size(214, 26)
        Me.dtInvoiceDate.TabIndex = 2
        ConditionValidationRule13.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule13.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.dtInvoiceDate, ConditionValidationRule13)
        '
        'dtPaymentDate
        '
        Me.dtPaymentDate.EditValue = Nothing
        Me.dtPaymentDate.Location = New System.Drawing.Point(288, 102)
        Me.dtPaymentDate.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dtPaymentDate.Name = "dtPaymentDate"
        Me.dtPaymentDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtPaymentDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtPaymentDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtPaymentDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtPaymentDate.Size = New System.Drawing.Size(214, 26)
        Me.dtPaymentDate.TabIndex = 3
        ConditionValidationRule17.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule17.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.dtPaymentDate, ConditionValidationRule17)
        '
        'CalcTotAmount
        '
        Me.CalcTotAmount.EnterMoveNextControl = True
        Me.CalcTotAmount.Location = New System.Drawing.Point(867, 440)
        Me.CalcTotAmount.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CalcTotAmount.Name = "CalcTotAmount"
        Me.CalcTotAmount.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcTotAmount.Properties.Appearance.Options.UseBackColor = True
        Me.CalcTotAmount.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcTotAmount.Properties.DisplayFormat.FormatString = "f4"
        Me.CalcTotAmount.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcTotAmount.Properties.MaxLength = 20
        Me.CalcTotAmount.Properties.Precision = 4
        Me.CalcTotAmount.Size = New System.Drawing.Size(214, 26)
        Me.CalcTotAmount.TabIndex = 22
        ConditionValidationRule18.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.NotEquals
        ConditionValidationRule18.ErrorText = "This value is not valid"
        ConditionValidationRule18.Value1 = "0"
        Me.dvpSave.SetValidationRule(Me.CalcTotAmount, ConditionValidationRule18)
        '
        'gcGSTEntry
        '
        Me.gcGSTEntry.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gcGSTEntry.AppearanceCaption.Options.UseFont = True
        Me.gcGSTEntry.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gcGSTEntry.Controls.Add(Me.PanelControl4)
        Me.gcGSTEntry.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcGSTEntry.Location = New System.Drawing.Point(0, 0)
        Me.gcGSTEntry.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.gcGSTEntry.Name = "gcGSTEntry"
        Me.gcGSTEntry.Size = New System.Drawing.Size(1203, 668)
        Me.gcGSTEntry.TabIndex = 15
        Me.gcGSTEntry.Text = "gcGSTEntry"
        '
        'PanelControl4
        '
        Me.PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl4.Controls.Add(Me.grpEntryDetails)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl4.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(1203, 668)
        Me.PanelControl4.TabIndex = 13
        '
        'grpEntryDetails
        '
        Me.grpEntryDetails.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpEntryDetails.AppearanceCaption.ForeColor = System.Drawing.Color.MediumBlue
        Me.grpEntryDetails.AppearanceCaption.Options.UseFont = True
        Me.grpEntryDetails.AppearanceCaption.Options.UseForeColor = True
        Me.grpEntryDetails.Controls.Add(Me.XtraScrollableControl3)
        Me.grpEntryDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpEntryDetails.Location = New System.Drawing.Point(0, 0)
        Me.grpEntryDetails.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.grpEntryDetails.Name = "grpEntryDetails"
        Me.grpEntryDetails.Size = New System.Drawing.Size(1203, 668)
        Me.grpEntryDetails.TabIndex = 16
        Me.grpEntryDetails.Text = "grpEntryDetails"
        '
        'XtraScrollableControl3
        '
        Me.XtraScrollableControl3.Controls.Add(Me.lblAccrualCurrency)
        Me.XtraScrollableControl3.Controls.Add(Me.cmbAccrualCurrency)
        Me.XtraScrollableControl3.Controls.Add(Me.chkNoMJ)
        Me.XtraScrollableControl3.Controls.Add(Me.lblNoMJ)
        Me.XtraScrollableControl3.Controls.Add(Me.lblInvoiceNo)
        Me.XtraScrollableControl3.Controls.Add(Me.txtInvoiceNo)
        Me.XtraScrollableControl3.Controls.Add(Me.rtbPayeeEmail)
        Me.XtraScrollableControl3.Controls.Add(Me.lblPayeeEmail)
        Me.XtraScrollableControl3.Controls.Add(Me.rtbPayeeBankAccName)
        Me.XtraScrollableControl3.Controls.Add(Me.lblTotAmount)
        Me.XtraScrollableControl3.Controls.Add(Me.CalcTotAmount)
        Me.XtraScrollableControl3.Controls.Add(Me.lblSSTGSTRate)
        Me.XtraScrollableControl3.Controls.Add(Me.CalcSSTGSTRate)
        Me.XtraScrollableControl3.Controls.Add(Me.lblSSTGST)
        Me.XtraScrollableControl3.Controls.Add(Me.CalcSSTGST)
        Me.XtraScrollableControl3.Controls.Add(Me.lblOutofPocketExp)
        Me.XtraScrollableControl3.Controls.Add(Me.CalcOutofPocketExp)
        Me.XtraScrollableControl3.Controls.Add(Me.lblMngRebate)
        Me.XtraScrollableControl3.Controls.Add(Me.CalcMngRebate)
        Me.XtraScrollableControl3.Controls.Add(Me.lblPayment)
        Me.XtraScrollableControl3.Controls.Add(Me.CalcAmount)
        Me.XtraScrollableControl3.Controls.Add(Me.lblPaymentMode)
        Me.XtraScrollableControl3.Controls.Add(Me.cmbPaymentMode)
        Me.XtraScrollableControl3.Controls.Add(Me.lblPayCurrency)
        Me.XtraScrollableControl3.Controls.Add(Me.cmbPayCurrency)
        Me.XtraScrollableControl3.Controls.Add(Me.cmbPayeeBankCPCode)
        Me.XtraScrollableControl3.Controls.Add(Me.cmbPayeeBankAccNo)
        Me.XtraScrollableControl3.Controls.Add(Me.lblPayeeBankCPCode)
        Me.XtraScrollableControl3.Controls.Add(Me.lblPayeeBankAccName)
        Me.XtraScrollableControl3.Controls.Add(Me.lblPayeeBankAccNo)
        Me.XtraScrollableControl3.Controls.Add(Me.rtbExtraDesc)
        Me.XtraScrollableControl3.Controls.Add(Me.lblExtraDesc)
        Me.XtraScrollableControl3.Controls.Add(Me.lblExpTypeDesc)
        Me.XtraScrollableControl3.Controls.Add(Me.rtbExpTypeDesc)
        Me.XtraScrollableControl3.Controls.Add(Me.cmbPayeeCode)
        Me.XtraScrollableControl3.Controls.Add(Me.lblPayeeCode)
        Me.XtraScrollableControl3.Controls.Add(Me.cmbExpType)
        Me.XtraScrollableControl3.Controls.Add(Me.lblExpType)
        Me.XtraScrollableControl3.Controls.Add(Me.cmbPaymentID)
        Me.XtraScrollableControl3.Controls.Add(Me.lblPaymentID)
        Me.XtraScrollableControl3.Controls.Add(Me.dtInvoiceDate)
        Me.XtraScrollableControl3.Controls.Add(Me.lblInvoiceDate)
        Me.XtraScrollableControl3.Controls.Add(Me.cmbFundCode)
        Me.XtraScrollableControl3.Controls.Add(Me.dtPaymentDate)
        Me.XtraScrollableControl3.Controls.Add(Me.lblPaymentDate)
        Me.XtraScrollableControl3.Controls.Add(Me.PanelControl3)
        Me.XtraScrollableControl3.Controls.Add(Me.lblFundCode)
        Me.XtraScrollableControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl3.Location = New System.Drawing.Point(2, 34)
        Me.XtraScrollableControl3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.XtraScrollableControl3.Name = "XtraScrollableControl3"
        Me.XtraScrollableControl3.Size = New System.Drawing.Size(1199, 632)
        Me.XtraScrollableControl3.TabIndex = 0
        '
        'chkNoMJ
        '
        Me.chkNoMJ.Location = New System.Drawing.Point(867, 475)
        Me.chkNoMJ.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chkNoMJ.Name = "chkNoMJ"
        Me.chkNoMJ.Properties.Caption = ""
        Me.chkNoMJ.Size = New System.Drawing.Size(214, 25)
        Me.chkNoMJ.TabIndex = 23
        '
        'lblNoMJ
        '
        Me.lblNoMJ.Location = New System.Drawing.Point(663, 478)
        Me.lblNoMJ.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lblNoMJ.Name = "lblNoMJ"
        Me.lblNoMJ.Size = New System.Drawing.Size(56, 19)
        Me.lblNoMJ.TabIndex = 333373
        Me.lblNoMJ.Text = "lblNoMJ"
        '
        'lblInvoiceNo
        '
        Me.lblInvoiceNo.Location = New System.Drawing.Point(78, 253)
        Me.lblInvoiceNo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lblInvoiceNo.Name = "lblInvoiceNo"
        Me.lblInvoiceNo.Size = New System.Drawing.Size(88, 19)
        Me.lblInvoiceNo.TabIndex = 333372
        Me.lblInvoiceNo.Text = "lblInvoiceNo"
        '
        'txtInvoiceNo
        '
        Me.txtInvoiceNo.Location = New System.Drawing.Point(288, 248)
        Me.txtInvoiceNo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtInvoiceNo.Name = "txtInvoiceNo"
        Me.txtInvoiceNo.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtInvoiceNo.Properties.Appearance.Options.UseBackColor = True
        Me.txtInvoiceNo.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtInvoiceNo.Properties.MaxLength = 50
        Me.txtInvoiceNo.Size = New System.Drawing.Size(214, 26)
        Me.txtInvoiceNo.TabIndex = 7
        '
        'rtbPayeeEmail
        '
        Me.rtbPayeeEmail.BackColor = System.Drawing.Color.White
        Me.rtbPayeeEmail.Enabled = False
        Me.rtbPayeeEmail.Location = New System.Drawing.Point(288, 424)
        Me.rtbPayeeEmail.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.rtbPayeeEmail.MaxLength = 100
        Me.rtbPayeeEmail.Name = "rtbPayeeEmail"
        Me.rtbPayeeEmail.Size = New System.Drawing.Size(289, 57)
        Me.rtbPayeeEmail.TabIndex = 11
        Me.rtbPayeeEmail.Text = ""
        '
        'lblPayeeEmail
        '
        Me.lblPayeeEmail.Location = New System.Drawing.Point(78, 428)
        Me.lblPayeeEmail.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lblPayeeEmail.Name = "lblPayeeEmail"
        Me.lblPayeeEmail.Size = New System.Drawing.Size(97, 19)
        Me.lblPayeeEmail.TabIndex = 333369
        Me.lblPayeeEmail.Text = "lblPayeeEmail"
        '
        'rtbPayeeBankAccName
        '
        Me.rtbPayeeBankAccName.BackColor = System.Drawing.Color.White
        Me.rtbPayeeBankAccName.Enabled = False
        Me.rtbPayeeBankAccName.Location = New System.Drawing.Point(288, 358)
        Me.rtbPayeeBankAccName.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.rtbPayeeBankAccName.MaxLength = 100
        Me.rtbPayeeBankAccName.Name = "rtbPayeeBankAccName"
        Me.rtbPayeeBankAccName.Size = New System.Drawing.Size(289, 57)
        Me.rtbPayeeBankAccName.TabIndex = 10
        Me.rtbPayeeBankAccName.Text = ""
        '
        'lblTotAmount
        '
        Me.lblTotAmount.Location = New System.Drawing.Point(663, 443)
        Me.lblTotAmount.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lblTotAmount.Name = "lblTotAmount"
        Me.lblTotAmount.Size = New System.Drawing.Size(98, 19)
        Me.lblTotAmount.TabIndex = 333368
        Me.lblTotAmount.Text = "lblTotAmount"
        '
        'lblSSTGSTRate
        '
        Me.lblSSTGSTRate.Location = New System.Drawing.Point(663, 373)
        Me.lblSSTGSTRate.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lblSSTGSTRate.Name = "lblSSTGSTRate"
        Me.lblSSTGSTRate.Size = New System.Drawing.Size(106, 19)
        Me.lblSSTGSTRate.TabIndex = 333366
        Me.lblSSTGSTRate.Text = "lblSSTGSTRate"
        '
        'CalcSSTGSTRate
        '
        Me.CalcSSTGSTRate.EnterMoveNextControl = True
        Me.CalcSSTGSTRate.Location = New System.Drawing.Point(867, 370)
        Me.CalcSSTGSTRate.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CalcSSTGSTRate.Name = "CalcSSTGSTRate"
        Me.CalcSSTGSTRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcSSTGSTRate.Properties.Appearance.Options.UseBackColor = True
        Me.CalcSSTGSTRate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcSSTGSTRate.Properties.DisplayFormat.FormatString = "f4"
        Me.CalcSSTGSTRate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcSSTGSTRate.Properties.MaxLength = 20
        Me.CalcSSTGSTRate.Properties.Precision = 4
        Me.CalcSSTGSTRate.Size = New System.Drawing.Size(214, 26)
        Me.CalcSSTGSTRate.TabIndex = 20
        '
        'lblSSTGST
        '
        Me.lblSSTGST.Location = New System.Drawing.Point(663, 408)
        Me.lblSSTGST.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lblSSTGST.Name = "lblSSTGST"
        Me.lblSSTGST.Size = New System.Drawing.Size(75, 19)
        Me.lblSSTGST.TabIndex = 333364
        Me.lblSSTGST.Text = "lblSSTGST"
        '
        'CalcSSTGST
        '
        Me.CalcSSTGST.EnterMoveNextControl = True
        Me.CalcSSTGST.Location = New System.Drawing.Point(867, 405)
        Me.CalcSSTGST.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CalcSSTGST.Name = "CalcSSTGST"
        Me.CalcSSTGST.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcSSTGST.Properties.Appearance.Options.UseBackColor = True
        Me.CalcSSTGST.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcSSTGST.Properties.DisplayFormat.FormatString = "f4"
        Me.CalcSSTGST.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcSSTGST.Properties.MaxLength = 20
        Me.CalcSSTGST.Properties.Precision = 4
        Me.CalcSSTGST.Size = New System.Drawing.Size(214, 26)
        Me.CalcSSTGST.TabIndex = 21
        '
        'lblOutofPocketExp
        '
        Me.lblOutofPocketExp.Location = New System.Drawing.Point(663, 338)
        Me.lblOutofPocketExp.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lblOutofPocketExp.Name = "lblOutofPocketExp"
        Me.lblOutofPocketExp.Size = New System.Drawing.Size(129, 19)
        Me.lblOutofPocketExp.TabIndex = 333362
        Me.lblOutofPocketExp.Text = "lblOutofPocketExp"
        '
        'CalcOutofPocketExp
        '
        Me.CalcOutofPocketExp.EnterMoveNextControl = True
        Me.CalcOutofPocketExp.Location = New System.Drawing.Point(867, 335)
        Me.CalcOutofPocketExp.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CalcOutofPocketExp.Name = "CalcOutofPocketExp"
        Me.CalcOutofPocketExp.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcOutofPocketExp.Properties.Appearance.Options.UseBackColor = True
        Me.CalcOutofPocketExp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcOutofPocketExp.Properties.DisplayFormat.FormatString = "f4"
        Me.CalcOutofPocketExp.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcOutofPocketExp.Properties.MaxLength = 20
        Me.CalcOutofPocketExp.Properties.Precision = 4
        Me.CalcOutofPocketExp.Size = New System.Drawing.Size(214, 26)
        Me.CalcOutofPocketExp.TabIndex = 19
        '
        'lblMngRebate
        '
        Me.lblMngRebate.Location = New System.Drawing.Point(663, 303)
        Me.lblMngRebate.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lblMngRebate.Name = "lblMngRebate"
        Me.lblMngRebate.Size = New System.Drawing.Size(95, 19)
        Me.lblMngRebate.TabIndex = 333360
        Me.lblMngRebate.Text = "lblMngRebate"
        '
        'CalcMngRebate
        '
        Me.CalcMngRebate.EnterMoveNextControl = True
        Me.CalcMngRebate.Location = New System.Drawing.Point(867, 300)
        Me.CalcMngRebate.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CalcMngRebate.Name = "CalcMngRebate"
        Me.CalcMngRebate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcMngRebate.Properties.Appearance.Options.UseBackColor = True
        Me.CalcMngRebate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcMngRebate.Properties.DisplayFormat.FormatString = "f4"
        Me.CalcMngRebate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcMngRebate.Properties.MaxLength = 20
        Me.CalcMngRebate.Properties.Precision = 4
        Me.CalcMngRebate.Size = New System.Drawing.Size(214, 26)
        Me.CalcMngRebate.TabIndex = 18
        '
        'lblPayment
        '
        Me.lblPayment.Location = New System.Drawing.Point(663, 268)
        Me.lblPayment.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lblPayment.Name = "lblPayment"
        Me.lblPayment.Size = New System.Drawing.Size(78, 19)
        Me.lblPayment.TabIndex = 333358
        Me.lblPayment.Text = "lblPayment"
        '
        'CalcAmount
        '
        Me.CalcAmount.EnterMoveNextControl = True
        Me.CalcAmount.Location = New System.Drawing.Point(867, 265)
        Me.CalcAmount.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CalcAmount.Name = "CalcAmount"
        Me.CalcAmount.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcAmount.Properties.Appearance.Options.UseBackColor = True
        Me.CalcAmount.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcAmount.Properties.DisplayFormat.FormatString = "f4"
        Me.CalcAmount.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcAmount.Properties.MaxLength = 20
        Me.CalcAmount.Properties.Precision = 4
        Me.CalcAmount.Size = New System.Drawing.Size(214, 26)
        Me.CalcAmount.TabIndex = 17
        '
        'lblPaymentMode
        '
        Me.lblPaymentMode.Location = New System.Drawing.Point(663, 233)
        Me.lblPaymentMode.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lblPaymentMode.Name = "lblPaymentMode"
        Me.lblPaymentMode.Size = New System.Drawing.Size(116, 19)
        Me.lblPaymentMode.TabIndex = 333356
        Me.lblPaymentMode.Text = "lblPaymentMode"
        '
        'lblPayCurrency
        '
        Me.lblPayCurrency.Location = New System.Drawing.Point(663, 198)
        Me.lblPayCurrency.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lblPayCurrency.Name = "lblPayCurrency"
        Me.lblPayCurrency.Size = New System.Drawing.Size(105, 19)
        Me.lblPayCurrency.TabIndex = 333354
        Me.lblPayCurrency.Text = "lblPayCurrency"
        '
        'lblPayeeBankCPCode
        '
        Me.lblPayeeBankCPCode.Location = New System.Drawing.Point(78, 288)
        Me.lblPayeeBankCPCode.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lblPayeeBankCPCode.Name = "lblPayeeBankCPCode"
        Me.lblPayeeBankCPCode.Size = New System.Drawing.Size(147, 19)
        Me.lblPayeeBankCPCode.TabIndex = 333350
        Me.lblPayeeBankCPCode.Text = "lblPayeeBankCPCode"
        '
        'lblPayeeBankAccName
        '
        Me.lblPayeeBankAccName.Location = New System.Drawing.Point(78, 362)
        Me.lblPayeeBankAccName.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lblPayeeBankAccName.Name = "lblPayeeBankAccName"
        Me.lblPayeeBankAccName.Size = New System.Drawing.Size(158, 19)
        Me.lblPayeeBankAccName.TabIndex = 333349
        Me.lblPayeeBankAccName.Text = "lblPayeeBankAccName"
        '
        'lblPayeeBankAccNo
        '
        Me.lblPayeeBankAccNo.Location = New System.Drawing.Point(78, 326)
        Me.lblPayeeBankAccNo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lblPayeeBankAccNo.Name = "lblPayeeBankAccNo"
        Me.lblPayeeBankAccNo.Size = New System.Drawing.Size(137, 19)
        Me.lblPayeeBankAccNo.TabIndex = 333348
        Me.lblPayeeBankAccNo.Text = "lblPayeeBankAccNo"
        '
        'rtbExtraDesc
        '
        Me.rtbExtraDesc.BackColor = System.Drawing.Color.White
        Me.rtbExtraDesc.Location = New System.Drawing.Point(867, 95)
        Me.rtbExtraDesc.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.rtbExtraDesc.MaxLength = 350
        Me.rtbExtraDesc.Name = "rtbExtraDesc"
        Me.rtbExtraDesc.Size = New System.Drawing.Size(289, 57)
        Me.rtbExtraDesc.TabIndex = 13
        Me.rtbExtraDesc.Text = ""
        '
        'lblExtraDesc
        '
        Me.lblExtraDesc.Location = New System.Drawing.Point(663, 102)
        Me.lblExtraDesc.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lblExtraDesc.Name = "lblExtraDesc"
        Me.lblExtraDesc.Size = New System.Drawing.Size(86, 19)
        Me.lblExtraDesc.TabIndex = 333347
        Me.lblExtraDesc.Text = "lblExtraDesc"
        '
        'lblExpTypeDesc
        '
        Me.lblExpTypeDesc.Location = New System.Drawing.Point(663, 34)
        Me.lblExpTypeDesc.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lblExpTypeDesc.Name = "lblExpTypeDesc"
        Me.lblExpTypeDesc.Size = New System.Drawing.Size(111, 19)
        Me.lblExpTypeDesc.TabIndex = 333346
        Me.lblExpTypeDesc.Text = "lblExpTypeDesc"
        '
        'rtbExpTypeDesc
        '
        Me.rtbExpTypeDesc.BackColor = System.Drawing.Color.White
        Me.rtbExpTypeDesc.Location = New System.Drawing.Point(867, 29)
        Me.rtbExpTypeDesc.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.rtbExpTypeDesc.MaxLength = 150
        Me.rtbExpTypeDesc.Name = "rtbExpTypeDesc"
        Me.rtbExpTypeDesc.Size = New System.Drawing.Size(289, 57)
        Me.rtbExpTypeDesc.TabIndex = 12
        Me.rtbExpTypeDesc.Text = ""
        '
        'lblPayeeCode
        '
        Me.lblPayeeCode.Location = New System.Drawing.Point(78, 216)
        Me.lblPayeeCode.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lblPayeeCode.Name = "lblPayeeCode"
        Me.lblPayeeCode.Size = New System.Drawing.Size(94, 19)
        Me.lblPayeeCode.TabIndex = 333344
        Me.lblPayeeCode.Text = "lblPayeeCode"
        '
        'lblExpType
        '
        Me.lblExpType.Location = New System.Drawing.Point(78, 180)
        Me.lblExpType.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lblExpType.Name = "lblExpType"
        Me.lblExpType.Size = New System.Drawing.Size(78, 19)
        Me.lblExpType.TabIndex = 333342
        Me.lblExpType.Text = "lblExpType"
        '
        'cmbPaymentID
        '
        Me.cmbPaymentID.Enabled = False
        Me.cmbPaymentID.Location = New System.Drawing.Point(288, 29)
        Me.cmbPaymentID.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmbPaymentID.Name = "cmbPaymentID"
        Me.cmbPaymentID.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.cmbPaymentID.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbPaymentID.Properties.Appearance.Options.UseBackColor = True
        Me.cmbPaymentID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbPaymentID.Properties.DropDownRows = 8
        Me.cmbPaymentID.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbPaymentID.Properties.HotTrackItems = False
        Me.cmbPaymentID.Properties.NullText = ""
        Me.cmbPaymentID.Properties.PopupWidth = 523
        Me.cmbPaymentID.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbPaymentID.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbPaymentID.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbPaymentID.Size = New System.Drawing.Size(214, 26)
        ToolTipTitleItem6.Text = "Event ID"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Please Enter Event ID or Press New Event"
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.cmbPaymentID.SuperTip = SuperToolTip6
        Me.cmbPaymentID.TabIndex = 1
        '
        'lblPaymentID
        '
        Me.lblPaymentID.Location = New System.Drawing.Point(78, 34)
        Me.lblPaymentID.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lblPaymentID.Name = "lblPaymentID"
        Me.lblPaymentID.Size = New System.Drawing.Size(95, 19)
        Me.lblPaymentID.TabIndex = 17
        Me.lblPaymentID.Text = "lblPaymentID"
        '
        'lblInvoiceDate
        '
        Me.lblInvoiceDate.Location = New System.Drawing.Point(78, 70)
        Me.lblInvoiceDate.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lblInvoiceDate.Name = "lblInvoiceDate"
        Me.lblInvoiceDate.Size = New System.Drawing.Size(100, 19)
        Me.lblInvoiceDate.TabIndex = 333340
        Me.lblInvoiceDate.Text = "lblInvoiceDate"
        '
        'PanelControl1
        '
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1203, 668)
        Me.PanelControl1.TabIndex = 14
        '
        'cmbAccrualCurrency
        '
        Me.cmbAccrualCurrency.Location = New System.Drawing.Point(867, 160)
        Me.cmbAccrualCurrency.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbAccrualCurrency.Name = "cmbAccrualCurrency"
        Me.cmbAccrualCurrency.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbAccrualCurrency.Properties.Appearance.Options.UseBackColor = True
        Me.cmbAccrualCurrency.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbAccrualCurrency.Properties.DropDownRows = 8
        Me.cmbAccrualCurrency.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbAccrualCurrency.Properties.HotTrackItems = False
        Me.cmbAccrualCurrency.Properties.NullText = ""
        Me.cmbAccrualCurrency.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbAccrualCurrency.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbAccrualCurrency.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbAccrualCurrency.Size = New System.Drawing.Size(214, 26)
        Me.cmbAccrualCurrency.TabIndex = 14
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.cmbAccrualCurrency, ConditionValidationRule1)
        '
        'lblAccrualCurrency
        '
        Me.lblAccrualCurrency.Location = New System.Drawing.Point(663, 163)
        Me.lblAccrualCurrency.Margin = New System.Windows.Forms.Padding(4)
        Me.lblAccrualCurrency.Name = "lblAccrualCurrency"
        Me.lblAccrualCurrency.Size = New System.Drawing.Size(132, 19)
        Me.lblAccrualCurrency.TabIndex = 333376
        Me.lblAccrualCurrency.Text = "lblAccrualCurrency"
        '
        'FormFundExpensesPayment
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1203, 668)
        Me.Controls.Add(Me.gcGSTEntry)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "FormFundExpensesPayment"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormFundExpensesPayment"
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.PanelControl3.PerformLayout()
        CType(Me.dvpSave, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbExpType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPayeeCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPayeeBankAccNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPayeeBankCPCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPayCurrency.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPaymentMode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtInvoiceDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtInvoiceDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtPaymentDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtPaymentDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcTotAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcGSTEntry, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcGSTEntry.ResumeLayout(False)
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        CType(Me.grpEntryDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpEntryDetails.ResumeLayout(False)
        Me.XtraScrollableControl3.ResumeLayout(False)
        Me.XtraScrollableControl3.PerformLayout()
        CType(Me.chkNoMJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInvoiceNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcSSTGSTRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcSSTGST.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcOutofPocketExp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcMngRebate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPaymentID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbAccrualCurrency.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblPaymentDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dvpSave As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents lblPaymentPeriod As DevExpress.XtraEditors.LabelControl
    Friend WithEvents rtbPaymentPeriod As RichTextBox
    Friend WithEvents lblFundName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFundCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents gcGSTEntry As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents grpEntryDetails As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl3 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents lblFundDesc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtPaymentDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents dtInvoiceDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblInvoiceDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbPaymentID As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblPaymentID As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblExpTypeDesc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents rtbExpTypeDesc As RichTextBox
    Friend WithEvents cmbPayeeCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblPayeeCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbExpType As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblExpType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents rtbExtraDesc As RichTextBox
    Friend WithEvents lblExtraDesc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbPayeeBankCPCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents cmbPayeeBankAccNo As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblPayeeBankCPCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPayeeBankAccName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPayeeBankAccNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPayCurrency As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbPayCurrency As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblPaymentMode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbPaymentMode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblTotAmount As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CalcTotAmount As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents lblSSTGSTRate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CalcSSTGSTRate As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents lblSSTGST As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CalcSSTGST As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents lblOutofPocketExp As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CalcOutofPocketExp As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents lblMngRebate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CalcMngRebate As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents lblPayment As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CalcAmount As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents rtbPayeeBankAccName As RichTextBox
    Friend WithEvents rtbPayeeEmail As RichTextBox
    Friend WithEvents lblPayeeEmail As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblInvoiceNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtInvoiceNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkNoMJ As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblNoMJ As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAccrualCurrency As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbAccrualCurrency As FendarenControls.FendarenLookUpEdit
End Class
