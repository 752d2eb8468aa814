<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormUnitPricingFundIncomeDistRec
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
        Me.components = New System.ComponentModel.Container()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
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
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip12 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem12 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip13 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem13 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip14 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem14 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem14 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip15 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem15 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem15 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip16 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem16 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem16 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip17 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem17 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem17 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip18 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem18 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem18 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip19 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem19 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem19 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip20 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem20 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem20 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip21 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem21 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem21 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule6 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip22 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem22 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem22 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip23 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem23 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem23 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip24 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem24 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem24 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip25 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem25 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem25 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip26 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem26 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem26 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip27 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem27 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem27 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormUnitPricingFundIncomeDistRec))
        Dim SuperToolTip28 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem28 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem28 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip29 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem29 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem29 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip30 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem30 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem30 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip31 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem31 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem31 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip32 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem32 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem32 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip33 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem33 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem33 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip34 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem34 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem34 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule7 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip35 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem35 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem35 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule8 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.cmbEventID = New FendarenControls.FendarenLookUpEdit()
        Me.calcGDistPerUnit = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.dtpEntitlementDate = New DevExpress.XtraEditors.DateEdit()
        Me.cmbDistType = New FendarenControls.FendarenLookUpEdit()
        Me.calcTotUnits = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblPayDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpPayDate = New DevExpress.XtraEditors.DateEdit()
        Me.txtDistNo = New DevExpress.XtraEditors.TextEdit()
        Me.lblDistNo = New DevExpress.XtraEditors.LabelControl()
        Me.lblDistType = New DevExpress.XtraEditors.LabelControl()
        Me.chkNewEvent = New DevExpress.XtraEditors.CheckEdit()
        Me.calcDistPerUnit = New DevExpress.XtraEditors.CalcEdit()
        Me.calcExPrice = New DevExpress.XtraEditors.CalcEdit()
        Me.calcCumPrice = New DevExpress.XtraEditors.CalcEdit()
        Me.txtDescription = New DevExpress.XtraEditors.TextEdit()
        Me.lblNewUnitPrice = New DevExpress.XtraEditors.LabelControl()
        Me.lblNAVBeforeDist = New DevExpress.XtraEditors.LabelControl()
        Me.lblExDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.lblEventID = New DevExpress.XtraEditors.LabelControl()
        Me.lblDescription = New DevExpress.XtraEditors.LabelControl()
        Me.lblDistributionPerUnit = New DevExpress.XtraEditors.LabelControl()
        Me.cmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.dtpExDate = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.calcWTHTaxUnit = New DevExpress.XtraEditors.CalcEdit()
        Me.lblWTHTaxAmt = New DevExpress.XtraEditors.LabelControl()
        Me.calcWTHTaxAmt = New DevExpress.XtraEditors.CalcEdit()
        Me.calcWTHTax = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.calcForTaxation = New DevExpress.XtraEditors.CalcEdit()
        Me.lblForTaxation = New DevExpress.XtraEditors.LabelControl()
        Me.calcLocTaxation = New DevExpress.XtraEditors.CalcEdit()
        Me.lblLocTaxation = New DevExpress.XtraEditors.LabelControl()
        Me.calcNetDist = New DevExpress.XtraEditors.CalcEdit()
        Me.lblNetDist = New DevExpress.XtraEditors.LabelControl()
        Me.calcNonTaxInc = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.calcNonAllowExp = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.calcTaxIncome = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.calcTaxRate = New DevExpress.XtraEditors.CalcEdit()
        Me.calcTotDist = New DevExpress.XtraEditors.CalcEdit()
        Me.calcDivEqualization = New DevExpress.XtraEditors.CalcEdit()
        Me.lblTotDistribution = New DevExpress.XtraEditors.LabelControl()
        Me.lblDivEqualisation = New DevExpress.XtraEditors.LabelControl()
        Me.lblTaxRate = New DevExpress.XtraEditors.LabelControl()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.btnHolDetails = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnReset = New DevExpress.XtraEditors.SimpleButton()
        Me.calcUnitSplitFactor = New DevExpress.XtraEditors.CalcEdit()
        Me.lblUnitSplitFactor = New DevExpress.XtraEditors.LabelControl()
        Me.lblNAVAfterDistribution = New DevExpress.XtraEditors.LabelControl()
        Me.calcNAVBeforeDist = New DevExpress.XtraEditors.CalcEdit()
        Me.lblNAVBeforeDistribution = New DevExpress.XtraEditors.LabelControl()
        Me.calcNAVAfterDist = New DevExpress.XtraEditors.CalcEdit()
        Me.DxValidationEvent = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.calcReInvestAmt = New DevExpress.XtraEditors.CalcEdit()
        Me.cmbSupplierCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblReInvestAmt = New DevExpress.XtraEditors.LabelControl()
        Me.lblSupplierCode = New DevExpress.XtraEditors.LabelControl()
        CType(Me.cmbEventID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcGDistPerUnit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEntitlementDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEntitlementDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbDistType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcTotUnits.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpPayDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpPayDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDistNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNewEvent.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcDistPerUnit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcExPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcCumPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpExDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpExDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcWTHTaxUnit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcWTHTaxAmt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcWTHTax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcForTaxation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcLocTaxation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcNetDist.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcNonTaxInc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcNonAllowExp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcTaxIncome.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcTaxRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcTotDist.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcDivEqualization.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.calcUnitSplitFactor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcNAVBeforeDist.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcNAVAfterDist.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxValidationEvent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcReInvestAmt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSupplierCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmbEventID
        '
        Me.cmbEventID.Enabled = False
        Me.cmbEventID.Location = New System.Drawing.Point(264, 29)
        Me.cmbEventID.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmbEventID.Name = "cmbEventID"
        Me.cmbEventID.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.cmbEventID.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbEventID.Properties.Appearance.Options.UseBackColor = True
        Me.cmbEventID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbEventID.Properties.DropDownRows = 8
        Me.cmbEventID.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbEventID.Properties.HotTrackItems = False
        Me.cmbEventID.Properties.NullText = ""
        Me.cmbEventID.Properties.PopupWidth = 523
        Me.cmbEventID.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbEventID.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbEventID.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbEventID.Size = New System.Drawing.Size(172, 26)
        ToolTipTitleItem1.Text = "Event ID"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Please Enter Event ID or Press New Event"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.cmbEventID.SuperTip = SuperToolTip1
        Me.cmbEventID.TabIndex = 1
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.DxValidationEvent.SetValidationRule(Me.cmbEventID, ConditionValidationRule1)
        '
        'calcGDistPerUnit
        '
        Me.calcGDistPerUnit.Location = New System.Drawing.Point(264, 431)
        Me.calcGDistPerUnit.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.calcGDistPerUnit.Name = "calcGDistPerUnit"
        Me.calcGDistPerUnit.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.calcGDistPerUnit.Properties.Appearance.Options.UseBackColor = True
        Me.calcGDistPerUnit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcGDistPerUnit.Properties.DisplayFormat.FormatString = "#,##0.000000;(#,##0.000000);0.000000"
        Me.calcGDistPerUnit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcGDistPerUnit.Size = New System.Drawing.Size(172, 26)
        ToolTipTitleItem2.Text = "Distribution Per Unit (Gross Distribution)"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Please Enter Distribution Per Unit (Gross Distribution)"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.calcGDistPerUnit.SuperTip = SuperToolTip2
        Me.calcGDistPerUnit.TabIndex = 12
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(51, 436)
        Me.LabelControl8.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(201, 19)
        Me.LabelControl8.TabIndex = 176
        Me.LabelControl8.Text = "Distribution Per Unit (Gross)"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(51, 289)
        Me.LabelControl4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(54, 19)
        Me.LabelControl4.TabIndex = 174
        Me.LabelControl4.Text = "Ex Date"
        '
        'dtpEntitlementDate
        '
        Me.dtpEntitlementDate.EditValue = Nothing
        Me.dtpEntitlementDate.Location = New System.Drawing.Point(264, 248)
        Me.dtpEntitlementDate.Margin = New System.Windows.Forms.Padding(4, 1, 4, 1)
        Me.dtpEntitlementDate.Name = "dtpEntitlementDate"
        Me.dtpEntitlementDate.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.dtpEntitlementDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpEntitlementDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpEntitlementDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpEntitlementDate.Size = New System.Drawing.Size(172, 26)
        ToolTipTitleItem3.Text = "Entitlement Date"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Please Enter Entitlement Date"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.dtpEntitlementDate.SuperTip = SuperToolTip3
        Me.dtpEntitlementDate.TabIndex = 7
        '
        'cmbDistType
        '
        Me.cmbDistType.Location = New System.Drawing.Point(264, 175)
        Me.cmbDistType.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmbDistType.Name = "cmbDistType"
        Me.cmbDistType.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.cmbDistType.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbDistType.Properties.Appearance.Options.UseBackColor = True
        Me.cmbDistType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus)})
        Me.cmbDistType.Properties.DropDownRows = 8
        Me.cmbDistType.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbDistType.Properties.HotTrackItems = False
        Me.cmbDistType.Properties.NullText = ""
        Me.cmbDistType.Properties.PopupWidth = 523
        Me.cmbDistType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbDistType.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbDistType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbDistType.Size = New System.Drawing.Size(172, 26)
        ToolTipTitleItem4.Text = "Distribution Type"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Please Select Distribution Type"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.cmbDistType.SuperTip = SuperToolTip4
        Me.cmbDistType.TabIndex = 5
        '
        'calcTotUnits
        '
        Me.calcTotUnits.Location = New System.Drawing.Point(891, 29)
        Me.calcTotUnits.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.calcTotUnits.Name = "calcTotUnits"
        Me.calcTotUnits.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.calcTotUnits.Properties.Appearance.Options.UseBackColor = True
        Me.calcTotUnits.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcTotUnits.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcTotUnits.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcTotUnits.Size = New System.Drawing.Size(178, 26)
        ToolTipTitleItem5.Text = "Total Units"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Total No. of Units Entitle for Distribution"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.calcTotUnits.SuperTip = SuperToolTip5
        Me.calcTotUnits.TabIndex = 16
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(687, 34)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(77, 19)
        Me.LabelControl2.TabIndex = 57
        Me.LabelControl2.Text = "Total Units"
        '
        'lblPayDate
        '
        Me.lblPayDate.Location = New System.Drawing.Point(51, 326)
        Me.lblPayDate.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lblPayDate.Name = "lblPayDate"
        Me.lblPayDate.Size = New System.Drawing.Size(98, 19)
        Me.lblPayDate.TabIndex = 37
        Me.lblPayDate.Text = "Payment Date"
        '
        'dtpPayDate
        '
        Me.dtpPayDate.EditValue = Nothing
        Me.dtpPayDate.Location = New System.Drawing.Point(264, 322)
        Me.dtpPayDate.Margin = New System.Windows.Forms.Padding(4, 1, 4, 1)
        Me.dtpPayDate.Name = "dtpPayDate"
        Me.dtpPayDate.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.dtpPayDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpPayDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpPayDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpPayDate.Size = New System.Drawing.Size(172, 26)
        ToolTipTitleItem6.Text = "Payment Date"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Please Enter Payment Date"
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.dtpPayDate.SuperTip = SuperToolTip6
        Me.dtpPayDate.TabIndex = 9
        '
        'txtDistNo
        '
        Me.txtDistNo.Location = New System.Drawing.Point(264, 212)
        Me.txtDistNo.Margin = New System.Windows.Forms.Padding(4, 1, 4, 1)
        Me.txtDistNo.Name = "txtDistNo"
        Me.txtDistNo.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtDistNo.Properties.Appearance.Options.UseBackColor = True
        Me.txtDistNo.Size = New System.Drawing.Size(172, 26)
        ToolTipTitleItem7.Text = "Distributio No."
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Please Enter Distribution No."
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.txtDistNo.SuperTip = SuperToolTip7
        Me.txtDistNo.TabIndex = 6
        '
        'lblDistNo
        '
        Me.lblDistNo.Location = New System.Drawing.Point(51, 216)
        Me.lblDistNo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lblDistNo.Name = "lblDistNo"
        Me.lblDistNo.Size = New System.Drawing.Size(112, 19)
        Me.lblDistNo.TabIndex = 34
        Me.lblDistNo.Text = "Distribution No."
        '
        'lblDistType
        '
        Me.lblDistType.Location = New System.Drawing.Point(51, 180)
        Me.lblDistType.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lblDistType.Name = "lblDistType"
        Me.lblDistType.Size = New System.Drawing.Size(122, 19)
        Me.lblDistType.TabIndex = 32
        Me.lblDistType.Text = "Distribution Type"
        '
        'chkNewEvent
        '
        Me.chkNewEvent.Location = New System.Drawing.Point(477, 31)
        Me.chkNewEvent.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chkNewEvent.Name = "chkNewEvent"
        Me.chkNewEvent.Properties.Caption = "New Event"
        Me.chkNewEvent.Size = New System.Drawing.Size(166, 25)
        ToolTipTitleItem8.Text = "New Event"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "Check here for new distribution event"
        SuperToolTip8.Items.Add(ToolTipTitleItem8)
        SuperToolTip8.Items.Add(ToolTipItem8)
        Me.chkNewEvent.SuperTip = SuperToolTip8
        Me.chkNewEvent.TabIndex = 0
        Me.chkNewEvent.Visible = False
        '
        'calcDistPerUnit
        '
        Me.calcDistPerUnit.Location = New System.Drawing.Point(264, 468)
        Me.calcDistPerUnit.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.calcDistPerUnit.Name = "calcDistPerUnit"
        Me.calcDistPerUnit.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.calcDistPerUnit.Properties.Appearance.Options.UseBackColor = True
        Me.calcDistPerUnit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcDistPerUnit.Properties.DisplayFormat.FormatString = "#,##0.000000;(#,##0.000000);0.000000"
        Me.calcDistPerUnit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcDistPerUnit.Size = New System.Drawing.Size(172, 26)
        ToolTipTitleItem9.Text = "Distribution Per Unit (Net Distribution)"
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = "Please Enter Distribution Per Unit (Net Distribution)"
        SuperToolTip9.Items.Add(ToolTipTitleItem9)
        SuperToolTip9.Items.Add(ToolTipItem9)
        Me.calcDistPerUnit.SuperTip = SuperToolTip9
        Me.calcDistPerUnit.TabIndex = 13
        '
        'calcExPrice
        '
        Me.calcExPrice.Location = New System.Drawing.Point(264, 395)
        Me.calcExPrice.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.calcExPrice.Name = "calcExPrice"
        Me.calcExPrice.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcExPrice.Properties.Appearance.Options.UseBackColor = True
        Me.calcExPrice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcExPrice.Properties.DisplayFormat.FormatString = "#,##0.000000;(#,##0.000000);0.000000"
        Me.calcExPrice.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcExPrice.Size = New System.Drawing.Size(172, 26)
        ToolTipTitleItem10.Text = "New Unit Price (Price Ex-Distribution)"
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = "Please Enter New Unit Price"
        SuperToolTip10.Items.Add(ToolTipTitleItem10)
        SuperToolTip10.Items.Add(ToolTipItem10)
        Me.calcExPrice.SuperTip = SuperToolTip10
        Me.calcExPrice.TabIndex = 11
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.DxValidationEvent.SetValidationRule(Me.calcExPrice, ConditionValidationRule2)
        '
        'calcCumPrice
        '
        Me.calcCumPrice.Location = New System.Drawing.Point(264, 358)
        Me.calcCumPrice.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.calcCumPrice.Name = "calcCumPrice"
        Me.calcCumPrice.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcCumPrice.Properties.Appearance.Options.UseBackColor = True
        Me.calcCumPrice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcCumPrice.Properties.DisplayFormat.FormatString = "#,##0.000000;(#,##0.000000);0.000000"
        Me.calcCumPrice.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcCumPrice.Size = New System.Drawing.Size(172, 26)
        ToolTipTitleItem11.Text = "NAV Before Distribution (Price Cum-Distribution)"
        ToolTipItem11.LeftIndent = 6
        ToolTipItem11.Text = "Please Enter NAV Before Distribution"
        SuperToolTip11.Items.Add(ToolTipTitleItem11)
        SuperToolTip11.Items.Add(ToolTipItem11)
        Me.calcCumPrice.SuperTip = SuperToolTip11
        Me.calcCumPrice.TabIndex = 10
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.DxValidationEvent.SetValidationRule(Me.calcCumPrice, ConditionValidationRule3)
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(264, 139)
        Me.txtDescription.Margin = New System.Windows.Forms.Padding(4, 1, 4, 1)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtDescription.Properties.Appearance.Options.UseBackColor = True
        Me.txtDescription.Size = New System.Drawing.Size(380, 26)
        ToolTipTitleItem12.Text = "Event Description"
        ToolTipItem12.LeftIndent = 6
        ToolTipItem12.Text = "Please Enter Event Description"
        SuperToolTip12.Items.Add(ToolTipTitleItem12)
        SuperToolTip12.Items.Add(ToolTipItem12)
        Me.txtDescription.SuperTip = SuperToolTip12
        Me.txtDescription.TabIndex = 4
        '
        'lblNewUnitPrice
        '
        Me.lblNewUnitPrice.Location = New System.Drawing.Point(51, 399)
        Me.lblNewUnitPrice.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lblNewUnitPrice.Name = "lblNewUnitPrice"
        Me.lblNewUnitPrice.Size = New System.Drawing.Size(56, 19)
        ToolTipTitleItem13.Text = "Reinvestment Price (New Unit Price)"
        ToolTipItem13.LeftIndent = 6
        ToolTipItem13.Text = "Please Enter Reinvestment Price (New Unit Price)"
        SuperToolTip13.Items.Add(ToolTipTitleItem13)
        SuperToolTip13.Items.Add(ToolTipItem13)
        Me.lblNewUnitPrice.SuperTip = SuperToolTip13
        Me.lblNewUnitPrice.TabIndex = 18
        Me.lblNewUnitPrice.Text = "Ex Price"
        '
        'lblNAVBeforeDist
        '
        Me.lblNAVBeforeDist.Location = New System.Drawing.Point(51, 362)
        Me.lblNAVBeforeDist.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lblNAVBeforeDist.Name = "lblNAVBeforeDist"
        Me.lblNAVBeforeDist.Size = New System.Drawing.Size(72, 19)
        Me.lblNAVBeforeDist.TabIndex = 17
        Me.lblNAVBeforeDist.Text = "Cum Price"
        '
        'lblExDate
        '
        Me.lblExDate.Location = New System.Drawing.Point(51, 253)
        Me.lblExDate.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lblExDate.Name = "lblExDate"
        Me.lblExDate.Size = New System.Drawing.Size(117, 19)
        Me.lblExDate.TabIndex = 13
        Me.lblExDate.Text = "Entitlement Date"
        '
        'lblStockCode
        '
        Me.lblStockCode.Location = New System.Drawing.Point(51, 69)
        Me.lblStockCode.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lblStockCode.Name = "lblStockCode"
        Me.lblStockCode.Size = New System.Drawing.Size(76, 19)
        Me.lblStockCode.TabIndex = 12
        Me.lblStockCode.Text = "Fund Code"
        '
        'lblEventID
        '
        Me.lblEventID.Location = New System.Drawing.Point(51, 34)
        Me.lblEventID.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lblEventID.Name = "lblEventID"
        Me.lblEventID.Size = New System.Drawing.Size(61, 19)
        Me.lblEventID.TabIndex = 11
        Me.lblEventID.Text = "Event ID"
        '
        'lblDescription
        '
        Me.lblDescription.Location = New System.Drawing.Point(51, 140)
        Me.lblDescription.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(79, 19)
        Me.lblDescription.TabIndex = 1
        Me.lblDescription.Text = "Description"
        '
        'lblDistributionPerUnit
        '
        Me.lblDistributionPerUnit.Location = New System.Drawing.Point(51, 472)
        Me.lblDistributionPerUnit.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lblDistributionPerUnit.Name = "lblDistributionPerUnit"
        Me.lblDistributionPerUnit.Size = New System.Drawing.Size(185, 19)
        Me.lblDistributionPerUnit.TabIndex = 10
        Me.lblDistributionPerUnit.Text = "Distribution Per Unit (Net)"
        '
        'cmbFundCode
        '
        Me.cmbFundCode.Location = New System.Drawing.Point(264, 66)
        Me.cmbFundCode.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.cmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFundCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbFundCode.Properties.DropDownRows = 8
        Me.cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbFundCode.Properties.HotTrackItems = False
        Me.cmbFundCode.Properties.NullText = ""
        Me.cmbFundCode.Properties.PopupWidth = 523
        Me.cmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.Size = New System.Drawing.Size(172, 26)
        ToolTipTitleItem14.Text = "Fund Code"
        ToolTipItem14.LeftIndent = 6
        ToolTipItem14.Text = "Please Enter Fund Code"
        SuperToolTip14.Items.Add(ToolTipTitleItem14)
        SuperToolTip14.Items.Add(ToolTipItem14)
        Me.cmbFundCode.SuperTip = SuperToolTip14
        Me.cmbFundCode.TabIndex = 2
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.DxValidationEvent.SetValidationRule(Me.cmbFundCode, ConditionValidationRule4)
        '
        'dtpExDate
        '
        Me.dtpExDate.EditValue = Nothing
        Me.dtpExDate.Location = New System.Drawing.Point(264, 285)
        Me.dtpExDate.Margin = New System.Windows.Forms.Padding(4, 1, 4, 1)
        Me.dtpExDate.Name = "dtpExDate"
        Me.dtpExDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpExDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpExDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpExDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpExDate.Size = New System.Drawing.Size(172, 26)
        ToolTipTitleItem15.Text = "Ex Date"
        ToolTipItem15.LeftIndent = 6
        ToolTipItem15.Text = "Please Enter Ex Date"
        SuperToolTip15.Items.Add(ToolTipTitleItem15)
        SuperToolTip15.Items.Add(ToolTipItem15)
        Me.dtpExDate.SuperTip = SuperToolTip15
        Me.dtpExDate.TabIndex = 8
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.DxValidationEvent.SetValidationRule(Me.dtpExDate, ConditionValidationRule5)
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(687, 399)
        Me.LabelControl13.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(150, 19)
        Me.LabelControl13.TabIndex = 214
        Me.LabelControl13.Text = "Withholding Tax Unit"
        '
        'calcWTHTaxUnit
        '
        Me.calcWTHTaxUnit.Location = New System.Drawing.Point(891, 395)
        Me.calcWTHTaxUnit.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.calcWTHTaxUnit.Name = "calcWTHTaxUnit"
        Me.calcWTHTaxUnit.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.calcWTHTaxUnit.Properties.Appearance.Options.UseBackColor = True
        Me.calcWTHTaxUnit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcWTHTaxUnit.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcWTHTaxUnit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcWTHTaxUnit.Size = New System.Drawing.Size(178, 26)
        ToolTipTitleItem16.Text = "Withholding Tax Unit"
        ToolTipItem16.LeftIndent = 6
        ToolTipItem16.Text = "Please Enter Withholding Tax Unit"
        SuperToolTip16.Items.Add(ToolTipTitleItem16)
        SuperToolTip16.Items.Add(ToolTipItem16)
        Me.calcWTHTaxUnit.SuperTip = SuperToolTip16
        Me.calcWTHTaxUnit.TabIndex = 26
        '
        'lblWTHTaxAmt
        '
        Me.lblWTHTaxAmt.Location = New System.Drawing.Point(687, 436)
        Me.lblWTHTaxAmt.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lblWTHTaxAmt.Name = "lblWTHTaxAmt"
        Me.lblWTHTaxAmt.Size = New System.Drawing.Size(116, 19)
        Me.lblWTHTaxAmt.TabIndex = 213
        Me.lblWTHTaxAmt.Text = "Withholding Tax"
        '
        'calcWTHTaxAmt
        '
        Me.calcWTHTaxAmt.Location = New System.Drawing.Point(891, 431)
        Me.calcWTHTaxAmt.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.calcWTHTaxAmt.Name = "calcWTHTaxAmt"
        Me.calcWTHTaxAmt.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.calcWTHTaxAmt.Properties.Appearance.Options.UseBackColor = True
        Me.calcWTHTaxAmt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcWTHTaxAmt.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcWTHTaxAmt.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcWTHTaxAmt.Size = New System.Drawing.Size(178, 26)
        ToolTipTitleItem17.Text = "Withholding Tax"
        ToolTipItem17.LeftIndent = 6
        ToolTipItem17.Text = "Please Enter Withholding Tax"
        SuperToolTip17.Items.Add(ToolTipTitleItem17)
        SuperToolTip17.Items.Add(ToolTipItem17)
        Me.calcWTHTaxAmt.SuperTip = SuperToolTip17
        Me.calcWTHTaxAmt.TabIndex = 27
        '
        'calcWTHTax
        '
        Me.calcWTHTax.Location = New System.Drawing.Point(891, 358)
        Me.calcWTHTax.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.calcWTHTax.Name = "calcWTHTax"
        Me.calcWTHTax.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.calcWTHTax.Properties.Appearance.Options.UseBackColor = True
        Me.calcWTHTax.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcWTHTax.Properties.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00)%;0.00%"
        Me.calcWTHTax.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcWTHTax.Size = New System.Drawing.Size(178, 26)
        ToolTipTitleItem18.Text = "Withholding Tax"
        ToolTipItem18.LeftIndent = 6
        ToolTipItem18.Text = "Withholding Tax on Account Category's Distribution Withholding Tax Flag = 1 on Se" &
    "lected Fund Type"
        SuperToolTip18.Items.Add(ToolTipTitleItem18)
        SuperToolTip18.Items.Add(ToolTipItem18)
        Me.calcWTHTax.SuperTip = SuperToolTip18
        Me.calcWTHTax.TabIndex = 25
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(687, 362)
        Me.LabelControl9.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(152, 19)
        Me.LabelControl9.TabIndex = 212
        Me.LabelControl9.Text = "Withholding Tax Rate"
        '
        'calcForTaxation
        '
        Me.calcForTaxation.Location = New System.Drawing.Point(891, 175)
        Me.calcForTaxation.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.calcForTaxation.Name = "calcForTaxation"
        Me.calcForTaxation.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.calcForTaxation.Properties.Appearance.Options.UseBackColor = True
        Me.calcForTaxation.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcForTaxation.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcForTaxation.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcForTaxation.Size = New System.Drawing.Size(178, 26)
        ToolTipTitleItem19.Text = "Foreign Taxation"
        ToolTipItem19.LeftIndent = 6
        ToolTipItem19.Text = "Please Enter Foreign Taxation Amount"
        SuperToolTip19.Items.Add(ToolTipTitleItem19)
        SuperToolTip19.Items.Add(ToolTipItem19)
        Me.calcForTaxation.SuperTip = SuperToolTip19
        Me.calcForTaxation.TabIndex = 20
        '
        'lblForTaxation
        '
        Me.lblForTaxation.Location = New System.Drawing.Point(687, 180)
        Me.lblForTaxation.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lblForTaxation.Name = "lblForTaxation"
        Me.lblForTaxation.Size = New System.Drawing.Size(119, 19)
        Me.lblForTaxation.TabIndex = 211
        Me.lblForTaxation.Text = "Foreign Taxation"
        '
        'calcLocTaxation
        '
        Me.calcLocTaxation.Location = New System.Drawing.Point(891, 139)
        Me.calcLocTaxation.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.calcLocTaxation.Name = "calcLocTaxation"
        Me.calcLocTaxation.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.calcLocTaxation.Properties.Appearance.Options.UseBackColor = True
        Me.calcLocTaxation.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcLocTaxation.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcLocTaxation.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcLocTaxation.Size = New System.Drawing.Size(178, 26)
        ToolTipTitleItem20.Text = "Local Taxation"
        ToolTipItem20.LeftIndent = 6
        ToolTipItem20.Text = "Please Enter Local Taxation Amount"
        SuperToolTip20.Items.Add(ToolTipTitleItem20)
        SuperToolTip20.Items.Add(ToolTipItem20)
        Me.calcLocTaxation.SuperTip = SuperToolTip20
        Me.calcLocTaxation.TabIndex = 19
        '
        'lblLocTaxation
        '
        Me.lblLocTaxation.Location = New System.Drawing.Point(687, 143)
        Me.lblLocTaxation.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lblLocTaxation.Name = "lblLocTaxation"
        Me.lblLocTaxation.Size = New System.Drawing.Size(102, 19)
        Me.lblLocTaxation.TabIndex = 210
        Me.lblLocTaxation.Text = "Local Taxation"
        '
        'calcNetDist
        '
        Me.calcNetDist.Location = New System.Drawing.Point(891, 468)
        Me.calcNetDist.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.calcNetDist.Name = "calcNetDist"
        Me.calcNetDist.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcNetDist.Properties.Appearance.Options.UseBackColor = True
        Me.calcNetDist.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcNetDist.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcNetDist.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcNetDist.Size = New System.Drawing.Size(178, 26)
        ToolTipTitleItem21.Text = "Net Distribution Amount"
        ToolTipItem21.LeftIndent = 6
        ToolTipItem21.Text = "Net Distribution Amount" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip21.Items.Add(ToolTipTitleItem21)
        SuperToolTip21.Items.Add(ToolTipItem21)
        Me.calcNetDist.SuperTip = SuperToolTip21
        Me.calcNetDist.TabIndex = 28
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "This value is not valid"
        Me.DxValidationEvent.SetValidationRule(Me.calcNetDist, ConditionValidationRule6)
        '
        'lblNetDist
        '
        Me.lblNetDist.Location = New System.Drawing.Point(687, 472)
        Me.lblNetDist.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lblNetDist.Name = "lblNetDist"
        Me.lblNetDist.Size = New System.Drawing.Size(111, 19)
        Me.lblNetDist.TabIndex = 209
        Me.lblNetDist.Text = "Net Distribution"
        '
        'calcNonTaxInc
        '
        Me.calcNonTaxInc.Location = New System.Drawing.Point(891, 248)
        Me.calcNonTaxInc.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.calcNonTaxInc.Name = "calcNonTaxInc"
        Me.calcNonTaxInc.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.calcNonTaxInc.Properties.Appearance.Options.UseBackColor = True
        Me.calcNonTaxInc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcNonTaxInc.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcNonTaxInc.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcNonTaxInc.Size = New System.Drawing.Size(178, 26)
        ToolTipTitleItem22.Text = "Non-taxable Income"
        ToolTipItem22.LeftIndent = 6
        ToolTipItem22.Text = "Please Enter Non-taxable Income Amount"
        SuperToolTip22.Items.Add(ToolTipTitleItem22)
        SuperToolTip22.Items.Add(ToolTipItem22)
        Me.calcNonTaxInc.SuperTip = SuperToolTip22
        Me.calcNonTaxInc.TabIndex = 22
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(687, 253)
        Me.LabelControl7.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(143, 19)
        Me.LabelControl7.TabIndex = 208
        Me.LabelControl7.Text = "Non-taxable Income"
        '
        'calcNonAllowExp
        '
        Me.calcNonAllowExp.Location = New System.Drawing.Point(891, 212)
        Me.calcNonAllowExp.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.calcNonAllowExp.Name = "calcNonAllowExp"
        Me.calcNonAllowExp.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.calcNonAllowExp.Properties.Appearance.Options.UseBackColor = True
        Me.calcNonAllowExp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcNonAllowExp.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcNonAllowExp.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcNonAllowExp.Size = New System.Drawing.Size(178, 26)
        ToolTipTitleItem23.Text = "Non-allowable Expenses"
        ToolTipItem23.LeftIndent = 6
        ToolTipItem23.Text = "Please Enter Non-allowable Expenses"
        SuperToolTip23.Items.Add(ToolTipTitleItem23)
        SuperToolTip23.Items.Add(ToolTipItem23)
        Me.calcNonAllowExp.SuperTip = SuperToolTip23
        Me.calcNonAllowExp.TabIndex = 21
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(687, 216)
        Me.LabelControl6.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(171, 19)
        Me.LabelControl6.TabIndex = 207
        Me.LabelControl6.Text = "Non-allowable Expenses"
        '
        'calcTaxIncome
        '
        Me.calcTaxIncome.Location = New System.Drawing.Point(891, 66)
        Me.calcTaxIncome.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.calcTaxIncome.Name = "calcTaxIncome"
        Me.calcTaxIncome.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.calcTaxIncome.Properties.Appearance.Options.UseBackColor = True
        Me.calcTaxIncome.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcTaxIncome.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcTaxIncome.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcTaxIncome.Size = New System.Drawing.Size(178, 26)
        ToolTipTitleItem24.Text = "Taxable Income"
        ToolTipItem24.LeftIndent = 6
        ToolTipItem24.Text = "Please Enter Taxable Income Amount"
        SuperToolTip24.Items.Add(ToolTipTitleItem24)
        SuperToolTip24.Items.Add(ToolTipItem24)
        Me.calcTaxIncome.SuperTip = SuperToolTip24
        Me.calcTaxIncome.TabIndex = 17
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(687, 72)
        Me.LabelControl5.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(113, 19)
        Me.LabelControl5.TabIndex = 206
        Me.LabelControl5.Text = "Taxable Income"
        '
        'calcTaxRate
        '
        Me.calcTaxRate.Location = New System.Drawing.Point(891, 102)
        Me.calcTaxRate.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.calcTaxRate.Name = "calcTaxRate"
        Me.calcTaxRate.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.calcTaxRate.Properties.Appearance.Options.UseBackColor = True
        Me.calcTaxRate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcTaxRate.Properties.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00)%;0.00%"
        Me.calcTaxRate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcTaxRate.Size = New System.Drawing.Size(178, 26)
        ToolTipTitleItem25.Text = "Tax Rate"
        ToolTipItem25.LeftIndent = 6
        ToolTipItem25.Text = "Please Enter Tax Rate"
        SuperToolTip25.Items.Add(ToolTipTitleItem25)
        SuperToolTip25.Items.Add(ToolTipItem25)
        Me.calcTaxRate.SuperTip = SuperToolTip25
        Me.calcTaxRate.TabIndex = 18
        '
        'calcTotDist
        '
        Me.calcTotDist.Enabled = False
        Me.calcTotDist.Location = New System.Drawing.Point(891, 322)
        Me.calcTotDist.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.calcTotDist.Name = "calcTotDist"
        Me.calcTotDist.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.calcTotDist.Properties.Appearance.Options.UseBackColor = True
        Me.calcTotDist.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcTotDist.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcTotDist.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcTotDist.Size = New System.Drawing.Size(178, 26)
        ToolTipTitleItem26.Text = "Total Distribution"
        ToolTipItem26.LeftIndent = 6
        ToolTipItem26.Text = "Please Enter Total Distribution Amount"
        SuperToolTip26.Items.Add(ToolTipTitleItem26)
        SuperToolTip26.Items.Add(ToolTipItem26)
        Me.calcTotDist.SuperTip = SuperToolTip26
        Me.calcTotDist.TabIndex = 24
        '
        'calcDivEqualization
        '
        Me.calcDivEqualization.Location = New System.Drawing.Point(891, 285)
        Me.calcDivEqualization.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.calcDivEqualization.Name = "calcDivEqualization"
        Me.calcDivEqualization.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.calcDivEqualization.Properties.Appearance.Options.UseBackColor = True
        Me.calcDivEqualization.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcDivEqualization.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcDivEqualization.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcDivEqualization.Size = New System.Drawing.Size(178, 26)
        ToolTipTitleItem27.Text = "Dividend Equalisation"
        ToolTipItem27.LeftIndent = 6
        ToolTipItem27.Text = "Please Enter Dividend Equalisation"
        SuperToolTip27.Items.Add(ToolTipTitleItem27)
        SuperToolTip27.Items.Add(ToolTipItem27)
        Me.calcDivEqualization.SuperTip = SuperToolTip27
        Me.calcDivEqualization.TabIndex = 23
        '
        'lblTotDistribution
        '
        Me.lblTotDistribution.Location = New System.Drawing.Point(687, 326)
        Me.lblTotDistribution.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lblTotDistribution.Name = "lblTotDistribution"
        Me.lblTotDistribution.Size = New System.Drawing.Size(123, 19)
        Me.lblTotDistribution.TabIndex = 191
        Me.lblTotDistribution.Text = "Total Distribution"
        '
        'lblDivEqualisation
        '
        Me.lblDivEqualisation.Location = New System.Drawing.Point(687, 289)
        Me.lblDivEqualisation.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lblDivEqualisation.Name = "lblDivEqualisation"
        Me.lblDivEqualisation.Size = New System.Drawing.Size(152, 19)
        Me.lblDivEqualisation.TabIndex = 190
        Me.lblDivEqualisation.Text = "Dividend Equalisation"
        '
        'lblTaxRate
        '
        Me.lblTaxRate.Location = New System.Drawing.Point(687, 107)
        Me.lblTaxRate.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lblTaxRate.Name = "lblTaxRate"
        Me.lblTaxRate.Size = New System.Drawing.Size(62, 19)
        Me.lblTaxRate.TabIndex = 189
        Me.lblTaxRate.Text = "Tax Rate"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.btnHolDetails)
        Me.Panel4.Controls.Add(Me.BtnSave)
        Me.Panel4.Controls.Add(Me.BtnReset)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(0, 592)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1186, 95)
        Me.Panel4.TabIndex = 215
        '
        'btnHolDetails
        '
        Me.btnHolDetails.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnHolDetails.ImageOptions.Image = CType(resources.GetObject("btnHolDetails.ImageOptions.Image"), System.Drawing.Image)
        Me.btnHolDetails.Location = New System.Drawing.Point(749, 0)
        Me.btnHolDetails.Margin = New System.Windows.Forms.Padding(4, 1, 4, 1)
        Me.btnHolDetails.Name = "btnHolDetails"
        Me.btnHolDetails.Size = New System.Drawing.Size(170, 95)
        ToolTipTitleItem28.Text = "Holding Details"
        ToolTipItem28.LeftIndent = 6
        ToolTipItem28.Text = "Click Here to Check Account's Holding Units that Entitle for the Distribution"
        SuperToolTip28.Items.Add(ToolTipTitleItem28)
        SuperToolTip28.Items.Add(ToolTipItem28)
        Me.btnHolDetails.SuperTip = SuperToolTip28
        Me.btnHolDetails.TabIndex = 31
        Me.btnHolDetails.Text = "Holding Details"
        Me.btnHolDetails.Visible = False
        '
        'BtnSave
        '
        Me.BtnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSave.ImageOptions.Image = CType(resources.GetObject("BtnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnSave.Location = New System.Drawing.Point(919, 0)
        Me.BtnSave.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(150, 95)
        ToolTipTitleItem29.Text = "Save"
        ToolTipItem29.Text = "Click Here to Save Event"
        SuperToolTip29.Items.Add(ToolTipTitleItem29)
        SuperToolTip29.Items.Add(ToolTipItem29)
        Me.BtnSave.SuperTip = SuperToolTip29
        Me.BtnSave.TabIndex = 32
        Me.BtnSave.Text = "Save"
        '
        'BtnReset
        '
        Me.BtnReset.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnReset.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnReset.Enabled = False
        Me.BtnReset.ImageOptions.Image = CType(resources.GetObject("BtnReset.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnReset.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnReset.Location = New System.Drawing.Point(1069, 0)
        Me.BtnReset.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BtnReset.Name = "BtnReset"
        Me.BtnReset.Size = New System.Drawing.Size(117, 95)
        ToolTipTitleItem30.Text = "Reset"
        ToolTipItem30.Text = "Click to Reset the Screen"
        SuperToolTip30.Items.Add(ToolTipTitleItem30)
        SuperToolTip30.Items.Add(ToolTipItem30)
        Me.BtnReset.SuperTip = SuperToolTip30
        Me.BtnReset.TabIndex = 33
        Me.BtnReset.Text = "Reset"
        Me.BtnReset.Visible = False
        '
        'calcUnitSplitFactor
        '
        Me.calcUnitSplitFactor.Location = New System.Drawing.Point(891, 541)
        Me.calcUnitSplitFactor.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.calcUnitSplitFactor.Name = "calcUnitSplitFactor"
        Me.calcUnitSplitFactor.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.calcUnitSplitFactor.Properties.Appearance.Options.UseBackColor = True
        Me.calcUnitSplitFactor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcUnitSplitFactor.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcUnitSplitFactor.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcUnitSplitFactor.Size = New System.Drawing.Size(178, 26)
        ToolTipTitleItem31.Text = "Net Distribution Amount"
        ToolTipItem31.LeftIndent = 6
        ToolTipItem31.Text = "Net Distribution Amount" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip31.Items.Add(ToolTipTitleItem31)
        SuperToolTip31.Items.Add(ToolTipItem31)
        Me.calcUnitSplitFactor.SuperTip = SuperToolTip31
        Me.calcUnitSplitFactor.TabIndex = 30
        '
        'lblUnitSplitFactor
        '
        Me.lblUnitSplitFactor.Location = New System.Drawing.Point(687, 545)
        Me.lblUnitSplitFactor.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lblUnitSplitFactor.Name = "lblUnitSplitFactor"
        Me.lblUnitSplitFactor.Size = New System.Drawing.Size(113, 19)
        Me.lblUnitSplitFactor.TabIndex = 217
        Me.lblUnitSplitFactor.Text = "Unit Split Factor"
        '
        'lblNAVAfterDistribution
        '
        Me.lblNAVAfterDistribution.Location = New System.Drawing.Point(51, 545)
        Me.lblNAVAfterDistribution.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lblNAVAfterDistribution.Name = "lblNAVAfterDistribution"
        Me.lblNAVAfterDistribution.Size = New System.Drawing.Size(159, 19)
        Me.lblNAVAfterDistribution.TabIndex = 218
        Me.lblNAVAfterDistribution.Text = "NAV After Distribution"
        '
        'calcNAVBeforeDist
        '
        Me.calcNAVBeforeDist.Location = New System.Drawing.Point(264, 504)
        Me.calcNAVBeforeDist.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.calcNAVBeforeDist.Name = "calcNAVBeforeDist"
        Me.calcNAVBeforeDist.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.calcNAVBeforeDist.Properties.Appearance.Options.UseBackColor = True
        Me.calcNAVBeforeDist.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcNAVBeforeDist.Properties.DisplayFormat.FormatString = "#,##0.000000;(#,##0.000000);0.000000"
        Me.calcNAVBeforeDist.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcNAVBeforeDist.Size = New System.Drawing.Size(172, 26)
        ToolTipTitleItem32.Text = "Distribution Per Unit (Gross Distribution)"
        ToolTipItem32.LeftIndent = 6
        ToolTipItem32.Text = "Please Enter Distribution Per Unit (Gross Distribution)"
        SuperToolTip32.Items.Add(ToolTipTitleItem32)
        SuperToolTip32.Items.Add(ToolTipItem32)
        Me.calcNAVBeforeDist.SuperTip = SuperToolTip32
        Me.calcNAVBeforeDist.TabIndex = 14
        '
        'lblNAVBeforeDistribution
        '
        Me.lblNAVBeforeDistribution.Location = New System.Drawing.Point(51, 509)
        Me.lblNAVBeforeDistribution.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lblNAVBeforeDistribution.Name = "lblNAVBeforeDistribution"
        Me.lblNAVBeforeDistribution.Size = New System.Drawing.Size(169, 19)
        Me.lblNAVBeforeDistribution.TabIndex = 221
        Me.lblNAVBeforeDistribution.Text = "NAV Before Distribution"
        '
        'calcNAVAfterDist
        '
        Me.calcNAVAfterDist.Location = New System.Drawing.Point(264, 541)
        Me.calcNAVAfterDist.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.calcNAVAfterDist.Name = "calcNAVAfterDist"
        Me.calcNAVAfterDist.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.calcNAVAfterDist.Properties.Appearance.Options.UseBackColor = True
        Me.calcNAVAfterDist.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcNAVAfterDist.Properties.DisplayFormat.FormatString = "#,##0.000000;(#,##0.000000);0.000000"
        Me.calcNAVAfterDist.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcNAVAfterDist.Size = New System.Drawing.Size(172, 26)
        ToolTipTitleItem33.Text = "Distribution Per Unit (Net Distribution)"
        ToolTipItem33.LeftIndent = 6
        ToolTipItem33.Text = "Please Enter Distribution Per Unit (Net Distribution)"
        SuperToolTip33.Items.Add(ToolTipTitleItem33)
        SuperToolTip33.Items.Add(ToolTipItem33)
        Me.calcNAVAfterDist.SuperTip = SuperToolTip33
        Me.calcNAVAfterDist.TabIndex = 15
        '
        'DxValidationEvent
        '
        '
        'calcReInvestAmt
        '
        Me.calcReInvestAmt.Location = New System.Drawing.Point(891, 504)
        Me.calcReInvestAmt.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.calcReInvestAmt.Name = "calcReInvestAmt"
        Me.calcReInvestAmt.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcReInvestAmt.Properties.Appearance.Options.UseBackColor = True
        Me.calcReInvestAmt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcReInvestAmt.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcReInvestAmt.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcReInvestAmt.Size = New System.Drawing.Size(178, 26)
        ToolTipTitleItem34.Text = "Net Distribution Amount"
        ToolTipItem34.LeftIndent = 6
        ToolTipItem34.Text = "Net Distribution Amount" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip34.Items.Add(ToolTipTitleItem34)
        SuperToolTip34.Items.Add(ToolTipItem34)
        Me.calcReInvestAmt.SuperTip = SuperToolTip34
        Me.calcReInvestAmt.TabIndex = 29
        ConditionValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule7.ErrorText = "This value is not valid"
        Me.DxValidationEvent.SetValidationRule(Me.calcReInvestAmt, ConditionValidationRule7)
        '
        'cmbSupplierCode
        '
        Me.cmbSupplierCode.Location = New System.Drawing.Point(264, 102)
        Me.cmbSupplierCode.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmbSupplierCode.Name = "cmbSupplierCode"
        Me.cmbSupplierCode.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.cmbSupplierCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbSupplierCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbSupplierCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbSupplierCode.Properties.DropDownRows = 8
        Me.cmbSupplierCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbSupplierCode.Properties.HotTrackItems = False
        Me.cmbSupplierCode.Properties.NullText = ""
        Me.cmbSupplierCode.Properties.PopupWidth = 523
        Me.cmbSupplierCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbSupplierCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbSupplierCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbSupplierCode.Size = New System.Drawing.Size(172, 26)
        ToolTipTitleItem35.Text = "Fund Code"
        ToolTipItem35.LeftIndent = 6
        ToolTipItem35.Text = "Please Enter Fund Code"
        SuperToolTip35.Items.Add(ToolTipTitleItem35)
        SuperToolTip35.Items.Add(ToolTipItem35)
        Me.cmbSupplierCode.SuperTip = SuperToolTip35
        Me.cmbSupplierCode.TabIndex = 3
        ConditionValidationRule8.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule8.ErrorText = "This value is not valid"
        Me.DxValidationEvent.SetValidationRule(Me.cmbSupplierCode, ConditionValidationRule8)
        '
        'lblReInvestAmt
        '
        Me.lblReInvestAmt.Location = New System.Drawing.Point(687, 509)
        Me.lblReInvestAmt.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lblReInvestAmt.Name = "lblReInvestAmt"
        Me.lblReInvestAmt.Size = New System.Drawing.Size(121, 19)
        Me.lblReInvestAmt.TabIndex = 223
        Me.lblReInvestAmt.Text = "Reinvest Amount"
        '
        'lblSupplierCode
        '
        Me.lblSupplierCode.Location = New System.Drawing.Point(51, 107)
        Me.lblSupplierCode.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lblSupplierCode.Name = "lblSupplierCode"
        Me.lblSupplierCode.Size = New System.Drawing.Size(99, 19)
        Me.lblSupplierCode.TabIndex = 224
        Me.lblSupplierCode.Text = "Supplier Code"
        '
        'FormUnitPricingFundIncomeDistRec
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1186, 687)
        Me.Controls.Add(Me.cmbSupplierCode)
        Me.Controls.Add(Me.lblSupplierCode)
        Me.Controls.Add(Me.calcReInvestAmt)
        Me.Controls.Add(Me.lblReInvestAmt)
        Me.Controls.Add(Me.lblNAVAfterDistribution)
        Me.Controls.Add(Me.calcNAVBeforeDist)
        Me.Controls.Add(Me.lblNAVBeforeDistribution)
        Me.Controls.Add(Me.calcNAVAfterDist)
        Me.Controls.Add(Me.calcUnitSplitFactor)
        Me.Controls.Add(Me.lblUnitSplitFactor)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.LabelControl13)
        Me.Controls.Add(Me.calcWTHTaxUnit)
        Me.Controls.Add(Me.lblWTHTaxAmt)
        Me.Controls.Add(Me.calcWTHTaxAmt)
        Me.Controls.Add(Me.calcWTHTax)
        Me.Controls.Add(Me.LabelControl9)
        Me.Controls.Add(Me.calcForTaxation)
        Me.Controls.Add(Me.lblForTaxation)
        Me.Controls.Add(Me.calcLocTaxation)
        Me.Controls.Add(Me.lblLocTaxation)
        Me.Controls.Add(Me.calcNetDist)
        Me.Controls.Add(Me.lblNetDist)
        Me.Controls.Add(Me.calcNonTaxInc)
        Me.Controls.Add(Me.LabelControl7)
        Me.Controls.Add(Me.calcNonAllowExp)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.calcTaxIncome)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.calcTaxRate)
        Me.Controls.Add(Me.calcTotDist)
        Me.Controls.Add(Me.calcDivEqualization)
        Me.Controls.Add(Me.lblTotDistribution)
        Me.Controls.Add(Me.lblDivEqualisation)
        Me.Controls.Add(Me.lblTaxRate)
        Me.Controls.Add(Me.lblEventID)
        Me.Controls.Add(Me.cmbEventID)
        Me.Controls.Add(Me.dtpExDate)
        Me.Controls.Add(Me.cmbFundCode)
        Me.Controls.Add(Me.lblDistributionPerUnit)
        Me.Controls.Add(Me.lblDescription)
        Me.Controls.Add(Me.lblStockCode)
        Me.Controls.Add(Me.lblExDate)
        Me.Controls.Add(Me.lblNAVBeforeDist)
        Me.Controls.Add(Me.lblNewUnitPrice)
        Me.Controls.Add(Me.txtDescription)
        Me.Controls.Add(Me.calcCumPrice)
        Me.Controls.Add(Me.calcGDistPerUnit)
        Me.Controls.Add(Me.calcExPrice)
        Me.Controls.Add(Me.LabelControl8)
        Me.Controls.Add(Me.calcDistPerUnit)
        Me.Controls.Add(Me.chkNewEvent)
        Me.Controls.Add(Me.lblDistType)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.lblDistNo)
        Me.Controls.Add(Me.dtpEntitlementDate)
        Me.Controls.Add(Me.txtDistNo)
        Me.Controls.Add(Me.dtpPayDate)
        Me.Controls.Add(Me.cmbDistType)
        Me.Controls.Add(Me.lblPayDate)
        Me.Controls.Add(Me.calcTotUnits)
        Me.Controls.Add(Me.LabelControl2)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "FormUnitPricingFundIncomeDistRec"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Fund Income Distribution Rec"
        CType(Me.cmbEventID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcGDistPerUnit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEntitlementDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEntitlementDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbDistType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcTotUnits.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpPayDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpPayDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDistNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNewEvent.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcDistPerUnit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcExPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcCumPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpExDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpExDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcWTHTaxUnit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcWTHTaxAmt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcWTHTax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcForTaxation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcLocTaxation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcNetDist.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcNonTaxInc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcNonAllowExp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcTaxIncome.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcTaxRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcTotDist.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcDivEqualization.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        CType(Me.calcUnitSplitFactor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcNAVBeforeDist.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcNAVAfterDist.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DxValidationEvent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcReInvestAmt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSupplierCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents cmbEventID As FendarenControls.FendarenLookUpEdit
    Friend WithEvents calcGDistPerUnit As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpEntitlementDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents cmbDistType As FendarenControls.FendarenLookUpEdit
    Friend WithEvents calcTotUnits As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPayDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpPayDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtDistNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblDistNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDistType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkNewEvent As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents calcDistPerUnit As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents calcExPrice As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents calcCumPrice As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents txtDescription As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblNewUnitPrice As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblNAVBeforeDist As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblExDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblStockCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblEventID As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDescription As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDistributionPerUnit As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents dtpExDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents calcWTHTaxUnit As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents lblWTHTaxAmt As DevExpress.XtraEditors.LabelControl
    Friend WithEvents calcWTHTaxAmt As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents calcWTHTax As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents calcForTaxation As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents lblForTaxation As DevExpress.XtraEditors.LabelControl
    Friend WithEvents calcLocTaxation As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents lblLocTaxation As DevExpress.XtraEditors.LabelControl
    Friend WithEvents calcNetDist As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents lblNetDist As DevExpress.XtraEditors.LabelControl
    Friend WithEvents calcNonTaxInc As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents calcNonAllowExp As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents calcTaxIncome As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents calcTaxRate As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents calcTotDist As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents calcDivEqualization As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents lblTotDistribution As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDivEqualisation As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTaxRate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents btnHolDetails As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnReset As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents calcUnitSplitFactor As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents lblUnitSplitFactor As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblNAVAfterDistribution As DevExpress.XtraEditors.LabelControl
    Friend WithEvents calcNAVBeforeDist As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents lblNAVBeforeDistribution As DevExpress.XtraEditors.LabelControl
    Friend WithEvents calcNAVAfterDist As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents DxValidationEvent As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents calcReInvestAmt As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents lblReInvestAmt As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSupplierCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbSupplierCode As FendarenControls.FendarenLookUpEdit
End Class
