Partial Class UcRPRollTransaction
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New ComponentModel.Container()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule6 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule7 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule8 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule9 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule10 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule11 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule12 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule13 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule14 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule15 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule16 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule17 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule18 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule19 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule20 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule21 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule22 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule23 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule24 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule25 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule26 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule27 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule28 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule29 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule30 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule31 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule32 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule33 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule34 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule35 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule36 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule37 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule38 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule39 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule40 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule41 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule42 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule43 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule44 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule45 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule46 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule47 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule48 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule49 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule50 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule51 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule52 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule53 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule54 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule55 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule56 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule57 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule58 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule59 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule60 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule61 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule62 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule63 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule64 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule65 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule66 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule67 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule68 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule69 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule70 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule71 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule72 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule73 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule74 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule75 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule76 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule77 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule78 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule79 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule80 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule81 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule82 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule83 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule84 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule85 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule86 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule87 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule88 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule89 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule90 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule91 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule92 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule93 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule94 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule95 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule96 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule97 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule98 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule99 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule100 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule101 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule102 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule103 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule104 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule105 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule106 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule107 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule108 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule109 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule110 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule111 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule112 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule113 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule114 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule115 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule116 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule117 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule118 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ButtonImageOptions1 As DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions = New DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(UcRPRollTransaction))
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.cmbStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.cmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.GrpRoll = New DevExpress.XtraEditors.GroupControl()
        Me.PnStep2 = New DevExpress.XtraEditors.PanelControl()
        Me.PnLookUpControsl = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.BtnRolling = New DevExpress.XtraEditors.SimpleButton()
        Me.lblAddProcess = New DevExpress.XtraEditors.LabelControl()
        Me.dtpStartdate = New DevExpress.XtraEditors.DateEdit()
        Me.chkAddProcess = New DevExpress.XtraEditors.CheckedListBoxControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.dtpEndDate = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbAssetAccType = New FendarenControls.FendarenLookUpEdit()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.cboStockCycle = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cboGSTExpFlag = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.cboExpFlag = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbFundGroup = New FendarenControls.FendarenLookUpEdit()
        Me.PnStep1 = New DevExpress.XtraEditors.PanelControl()
        Me.pcRollItems = New DevExpress.XtraEditors.PanelControl()
        Me.LblRollType = New DevExpress.XtraEditors.LabelControl()
        Me.rgDiminution = New DevExpress.XtraEditors.RadioGroup()
        Me.rgValuation = New DevExpress.XtraEditors.RadioGroup()
        Me.rgAdHocUpload = New DevExpress.XtraEditors.RadioGroup()
        Me.rgOthers = New DevExpress.XtraEditors.RadioGroup()
        Me.rgTran = New DevExpress.XtraEditors.RadioGroup()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.fpInfo = New DevExpress.Utils.FlyoutPanel()
        Me.lblInfo = New DevExpress.XtraEditors.LabelControl()
        Me.btnInfo = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.cboRollType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.GrpWarn = New DevExpress.XtraEditors.GroupControl()
        Me.ListWarning = New DevExpress.XtraEditors.ListBoxControl()
        Me.dvptb = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpEqt = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpBnd = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpCsh = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpNav = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpBndVal = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpCshVal = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpEqtVal = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpDevVal = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpGains = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpBlank = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpEqtAdmin = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpBndAdmin = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpBndValAdmin = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpCshValAdmin = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpEqtValAdmin = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpDevValAdmin = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpBidValAdmin = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpBidVal = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpDEV = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpAdhocPrice = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpLNK = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpIRS = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpFWD = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpFWDVal = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpDCIVal = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpIRSVal = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpEqtExp = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpChangeAssetAccType = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.GrpPending = New DevExpress.XtraEditors.GroupControl()
        Me.BtnPendingRollList = New DevExpress.XtraEditors.SimpleButton()
        Me.PnRight = New DevExpress.XtraEditors.PanelControl()
        Me.dvpExchg = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpFXCost = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpSblValAdmin = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpSblVal = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpRoll, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpRoll.SuspendLayout()
        CType(Me.PnStep2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnStep2.SuspendLayout()
        CType(Me.PnLookUpControsl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnLookUpControsl.SuspendLayout()
        CType(Me.dtpStartdate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpStartdate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAddProcess, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEndDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbAssetAccType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboStockCycle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboGSTExpFlag.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboExpFlag.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundGroup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnStep1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnStep1.SuspendLayout()
        CType(Me.pcRollItems, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pcRollItems.SuspendLayout()
        CType(Me.rgDiminution.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rgValuation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rgAdHocUpload.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rgOthers.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rgTran.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.fpInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fpInfo.SuspendLayout()
        CType(Me.cboRollType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpWarn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpWarn.SuspendLayout()
        CType(Me.ListWarning, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvptb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpEqt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpBnd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpCsh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpNav, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpBndVal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpCshVal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpEqtVal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpDevVal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpGains, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpBlank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpEqtAdmin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpBndAdmin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpBndValAdmin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpCshValAdmin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpEqtValAdmin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpDevValAdmin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpBidValAdmin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpBidVal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpDEV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpAdhocPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpLNK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpIRS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpFWD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpFWDVal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpDCIVal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpIRSVal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpEqtExp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpChangeAssetAccType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpPending, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpPending.SuspendLayout()
        CType(Me.PnRight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnRight.SuspendLayout()
        CType(Me.dvpExchg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpFXCost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpSblValAdmin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpSblVal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmbStockCode
        '
        Me.cmbStockCode.Location = New System.Drawing.Point(163, 98)
        Me.cmbStockCode.Name = "cmbStockCode"
        Me.cmbStockCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbStockCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbStockCode.Properties.DropDownRows = 8
        Me.cmbStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbStockCode.Properties.HotTrackItems = False
        Me.cmbStockCode.Properties.NullText = ""
        Me.cmbStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbStockCode.Size = New System.Drawing.Size(150, 20)
        ToolTipTitleItem1.Text = "fStock Code"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "fOption-1. Key in Stock Name or Stock Code and Press Enter." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Option-2. Click th" &
    "e ... for Stock List."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.cmbStockCode.SuperTip = SuperToolTip1
        Me.cmbStockCode.TabIndex = 5
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpIRS.SetValidationRule(Me.cmbStockCode, ConditionValidationRule1)
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpEqt.SetValidationRule(Me.cmbStockCode, ConditionValidationRule2)
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpDCIVal.SetValidationRule(Me.cmbStockCode, ConditionValidationRule3)
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.dvpFWDVal.SetValidationRule(Me.cmbStockCode, ConditionValidationRule4)
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.dvpBlank.SetValidationRule(Me.cmbStockCode, ConditionValidationRule5)
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "This value is not valid"
        Me.dvpIRSVal.SetValidationRule(Me.cmbStockCode, ConditionValidationRule6)
        ConditionValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule7.ErrorText = "This value is not valid"
        Me.dvpFWD.SetValidationRule(Me.cmbStockCode, ConditionValidationRule7)
        ConditionValidationRule8.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule8.ErrorText = "This value is not valid"
        Me.dvpChangeAssetAccType.SetValidationRule(Me.cmbStockCode, ConditionValidationRule8)
        ConditionValidationRule9.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule9.ErrorText = "This value is not valid"
        Me.dvpSblValAdmin.SetValidationRule(Me.cmbStockCode, ConditionValidationRule9)
        ConditionValidationRule10.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule10.ErrorText = "This value is not valid"
        Me.dvpCsh.SetValidationRule(Me.cmbStockCode, ConditionValidationRule10)
        ConditionValidationRule11.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule11.ErrorText = "This value is not valid"
        Me.dvpBnd.SetValidationRule(Me.cmbStockCode, ConditionValidationRule11)
        ConditionValidationRule12.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule12.ErrorText = "This value is not valid"
        Me.dvpDevVal.SetValidationRule(Me.cmbStockCode, ConditionValidationRule12)
        ConditionValidationRule13.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule13.ErrorText = "This value is not valid"
        Me.dvpBndValAdmin.SetValidationRule(Me.cmbStockCode, ConditionValidationRule13)
        ConditionValidationRule14.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule14.ErrorText = "This value is not valid"
        Me.dvpBndAdmin.SetValidationRule(Me.cmbStockCode, ConditionValidationRule14)
        ConditionValidationRule15.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule15.ErrorText = "This value is not valid"
        Me.dvpGains.SetValidationRule(Me.cmbStockCode, ConditionValidationRule15)
        ConditionValidationRule16.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule16.ErrorText = "This value is not valid"
        Me.dvpEqtValAdmin.SetValidationRule(Me.cmbStockCode, ConditionValidationRule16)
        ConditionValidationRule17.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule17.ErrorText = "This value is not valid"
        Me.dvpCshValAdmin.SetValidationRule(Me.cmbStockCode, ConditionValidationRule17)
        ConditionValidationRule18.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule18.ErrorText = "This value is not valid"
        Me.dvpCshVal.SetValidationRule(Me.cmbStockCode, ConditionValidationRule18)
        ConditionValidationRule19.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule19.ErrorText = "This value is not valid"
        Me.dvpEqtAdmin.SetValidationRule(Me.cmbStockCode, ConditionValidationRule19)
        ConditionValidationRule20.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule20.ErrorText = "This value is not valid"
        Me.dvpEqtVal.SetValidationRule(Me.cmbStockCode, ConditionValidationRule20)
        ConditionValidationRule21.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule21.ErrorText = "This value is not valid"
        Me.dvpDEV.SetValidationRule(Me.cmbStockCode, ConditionValidationRule21)
        ConditionValidationRule22.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule22.ErrorText = "This value is not valid"
        Me.dvpBndVal.SetValidationRule(Me.cmbStockCode, ConditionValidationRule22)
        ConditionValidationRule23.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule23.ErrorText = "This value is not valid"
        Me.dvpLNK.SetValidationRule(Me.cmbStockCode, ConditionValidationRule23)
        ConditionValidationRule24.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule24.ErrorText = "This value is not valid"
        Me.dvpDevValAdmin.SetValidationRule(Me.cmbStockCode, ConditionValidationRule24)
        ConditionValidationRule25.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule25.ErrorText = "This value is not valid"
        Me.dvpSblVal.SetValidationRule(Me.cmbStockCode, ConditionValidationRule25)
        '
        'cmbFundCode
        '
        Me.cmbFundCode.Location = New System.Drawing.Point(163, 72)
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFundCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbFundCode.Properties.DropDownRows = 8
        Me.cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFundCode.Properties.HotTrackItems = False
        Me.cmbFundCode.Properties.NullText = ""
        Me.cmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.Size = New System.Drawing.Size(150, 20)
        ToolTipTitleItem2.Text = "fFund Code"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "fOption-1. Key in Fund Name or Fund Code and Press Enter." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Option-2. Click the" &
    " ... for Fund List."
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.cmbFundCode.SuperTip = SuperToolTip2
        Me.cmbFundCode.TabIndex = 4
        ConditionValidationRule26.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule26.ErrorText = "This value is not valid"
        Me.dvpBlank.SetValidationRule(Me.cmbFundCode, ConditionValidationRule26)
        ConditionValidationRule27.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule27.ErrorText = "This value is not valid"
        Me.dvpExchg.SetValidationRule(Me.cmbFundCode, ConditionValidationRule27)
        ConditionValidationRule28.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule28.ErrorText = "This value is not valid"
        Me.dvpChangeAssetAccType.SetValidationRule(Me.cmbFundCode, ConditionValidationRule28)
        ConditionValidationRule29.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule29.ErrorText = "This value is not valid"
        Me.dvpSblValAdmin.SetValidationRule(Me.cmbFundCode, ConditionValidationRule29)
        ConditionValidationRule30.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule30.ErrorText = "This value is not valid"
        Me.dvpFXCost.SetValidationRule(Me.cmbFundCode, ConditionValidationRule30)
        ConditionValidationRule31.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule31.ErrorText = "This value is not valid"
        Me.dvpEqtExp.SetValidationRule(Me.cmbFundCode, ConditionValidationRule31)
        ConditionValidationRule32.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule32.ErrorText = "This value is not valid"
        Me.dvpBidValAdmin.SetValidationRule(Me.cmbFundCode, ConditionValidationRule32)
        ConditionValidationRule33.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule33.ErrorText = "This value is not valid"
        Me.dvpBidVal.SetValidationRule(Me.cmbFundCode, ConditionValidationRule33)
        ConditionValidationRule34.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule34.ErrorText = "This value is not valid"
        Me.dvpSblVal.SetValidationRule(Me.cmbFundCode, ConditionValidationRule34)
        '
        'GrpRoll
        '
        Me.GrpRoll.Controls.Add(Me.PnStep2)
        Me.GrpRoll.Controls.Add(Me.PnStep1)
        Me.GrpRoll.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpRoll.Location = New System.Drawing.Point(0, 0)
        Me.GrpRoll.Name = "GrpRoll"
        Me.GrpRoll.Size = New System.Drawing.Size(886, 700)
        Me.GrpRoll.TabIndex = 1
        Me.GrpRoll.Text = "fPlease Select Rolling Type and Details"
        '
        'PnStep2
        '
        Me.PnStep2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PnStep2.Controls.Add(Me.PnLookUpControsl)
        Me.PnStep2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnStep2.Location = New System.Drawing.Point(462, 23)
        Me.PnStep2.Name = "PnStep2"
        Me.PnStep2.Size = New System.Drawing.Size(422, 675)
        Me.PnStep2.TabIndex = 43
        '
        'PnLookUpControsl
        '
        Me.PnLookUpControsl.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PnLookUpControsl.Controls.Add(Me.LabelControl2)
        Me.PnLookUpControsl.Controls.Add(Me.BtnRolling)
        Me.PnLookUpControsl.Controls.Add(Me.lblAddProcess)
        Me.PnLookUpControsl.Controls.Add(Me.dtpStartdate)
        Me.PnLookUpControsl.Controls.Add(Me.chkAddProcess)
        Me.PnLookUpControsl.Controls.Add(Me.LabelControl3)
        Me.PnLookUpControsl.Controls.Add(Me.dtpEndDate)
        Me.PnLookUpControsl.Controls.Add(Me.cmbFundCode)
        Me.PnLookUpControsl.Controls.Add(Me.LabelControl6)
        Me.PnLookUpControsl.Controls.Add(Me.LabelControl4)
        Me.PnLookUpControsl.Controls.Add(Me.cmbAssetAccType)
        Me.PnLookUpControsl.Controls.Add(Me.cmbStockCode)
        Me.PnLookUpControsl.Controls.Add(Me.LabelControl10)
        Me.PnLookUpControsl.Controls.Add(Me.LabelControl9)
        Me.PnLookUpControsl.Controls.Add(Me.LabelControl7)
        Me.PnLookUpControsl.Controls.Add(Me.cboStockCycle)
        Me.PnLookUpControsl.Controls.Add(Me.cboGSTExpFlag)
        Me.PnLookUpControsl.Controls.Add(Me.LabelControl5)
        Me.PnLookUpControsl.Controls.Add(Me.cboExpFlag)
        Me.PnLookUpControsl.Controls.Add(Me.cmbFundGroup)
        Me.PnLookUpControsl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnLookUpControsl.Location = New System.Drawing.Point(0, 0)
        Me.PnLookUpControsl.Name = "PnLookUpControsl"
        Me.PnLookUpControsl.Size = New System.Drawing.Size(422, 675)
        Me.PnLookUpControsl.TabIndex = 58
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(36, 21)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(54, 13)
        Me.LabelControl2.TabIndex = 18
        Me.LabelControl2.Text = "fStart Date"
        '
        'BtnRolling
        '
        Me.BtnRolling.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnRolling.ImageOptions.Image = My.Resources.Resources.IconProcess32
        Me.BtnRolling.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnRolling.Location = New System.Drawing.Point(163, 298)
        Me.BtnRolling.Name = "BtnRolling"
        Me.BtnRolling.Size = New System.Drawing.Size(125, 56)
        ToolTipTitleItem3.Text = "fRoll" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "fClick To Perform Rolling Now."
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.BtnRolling.SuperTip = SuperToolTip3
        Me.BtnRolling.TabIndex = 26
        Me.BtnRolling.Text = "fRoll"
        '
        'lblAddProcess
        '
        Me.lblAddProcess.Location = New System.Drawing.Point(36, 231)
        Me.lblAddProcess.Name = "lblAddProcess"
        Me.lblAddProcess.Size = New System.Drawing.Size(60, 13)
        Me.lblAddProcess.TabIndex = 55
        Me.lblAddProcess.Text = "fAddProcess"
        '
        'dtpStartdate
        '
        Me.dtpStartdate.EditValue = Nothing
        Me.dtpStartdate.Location = New System.Drawing.Point(163, 20)
        Me.dtpStartdate.Name = "dtpStartdate"
        Me.dtpStartdate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpStartdate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpStartdate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpStartdate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpStartdate.Size = New System.Drawing.Size(125, 20)
        ToolTipTitleItem4.Text = "fStart Date"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "fPlease Select Start Date."
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.dtpStartdate.SuperTip = SuperToolTip4
        Me.dtpStartdate.TabIndex = 2
        ConditionValidationRule35.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule35.ErrorText = "This value is not valid"
        Me.dvpBndValAdmin.SetValidationRule(Me.dtpStartdate, ConditionValidationRule35)
        ConditionValidationRule36.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule36.ErrorText = "This value is not valid"
        Me.dvpFXCost.SetValidationRule(Me.dtpStartdate, ConditionValidationRule36)
        ConditionValidationRule37.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule37.ErrorText = "This value is not valid"
        Me.dvpSblValAdmin.SetValidationRule(Me.dtpStartdate, ConditionValidationRule37)
        ConditionValidationRule38.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule38.ErrorText = "This value is not valid"
        Me.dvpChangeAssetAccType.SetValidationRule(Me.dtpStartdate, ConditionValidationRule38)
        ConditionValidationRule39.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule39.ErrorText = "This value is not valid"
        Me.dvpExchg.SetValidationRule(Me.dtpStartdate, ConditionValidationRule39)
        ConditionValidationRule40.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule40.ErrorText = "This value is not valid"
        Me.dvpIRSVal.SetValidationRule(Me.dtpStartdate, ConditionValidationRule40)
        ConditionValidationRule41.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule41.ErrorText = "This value is not valid"
        Me.dvpEqtExp.SetValidationRule(Me.dtpStartdate, ConditionValidationRule41)
        ConditionValidationRule42.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule42.ErrorText = "This value is not valid"
        Me.dvpEqt.SetValidationRule(Me.dtpStartdate, ConditionValidationRule42)
        ConditionValidationRule43.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule43.ErrorText = "This value is not valid"
        Me.dvptb.SetValidationRule(Me.dtpStartdate, ConditionValidationRule43)
        ConditionValidationRule44.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule44.ErrorText = "This value is not valid"
        Me.dvpFWDVal.SetValidationRule(Me.dtpStartdate, ConditionValidationRule44)
        ConditionValidationRule45.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule45.ErrorText = "This value is not valid"
        Me.dvpDCIVal.SetValidationRule(Me.dtpStartdate, ConditionValidationRule45)
        ConditionValidationRule46.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule46.ErrorText = "This value is not valid"
        Me.dvpCsh.SetValidationRule(Me.dtpStartdate, ConditionValidationRule46)
        ConditionValidationRule47.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule47.ErrorText = "This value is not valid"
        Me.dvpBnd.SetValidationRule(Me.dtpStartdate, ConditionValidationRule47)
        ConditionValidationRule48.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule48.ErrorText = "This value is not valid"
        Me.dvpBndAdmin.SetValidationRule(Me.dtpStartdate, ConditionValidationRule48)
        ConditionValidationRule49.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule49.ErrorText = "This value is not valid"
        Me.dvpFWD.SetValidationRule(Me.dtpStartdate, ConditionValidationRule49)
        ConditionValidationRule50.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule50.ErrorText = "This value is not valid"
        Me.dvpIRS.SetValidationRule(Me.dtpStartdate, ConditionValidationRule50)
        ConditionValidationRule51.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule51.ErrorText = "This value is not valid"
        Me.dvpNav.SetValidationRule(Me.dtpStartdate, ConditionValidationRule51)
        ConditionValidationRule52.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule52.ErrorText = "This value is not valid"
        Me.dvpEqtValAdmin.SetValidationRule(Me.dtpStartdate, ConditionValidationRule52)
        ConditionValidationRule53.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule53.ErrorText = "This value is not valid"
        Me.dvpCshValAdmin.SetValidationRule(Me.dtpStartdate, ConditionValidationRule53)
        ConditionValidationRule54.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule54.ErrorText = "This value is not valid"
        Me.dvpEqtAdmin.SetValidationRule(Me.dtpStartdate, ConditionValidationRule54)
        ConditionValidationRule55.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule55.ErrorText = "This value is not valid"
        Me.dvpBidValAdmin.SetValidationRule(Me.dtpStartdate, ConditionValidationRule55)
        ConditionValidationRule56.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule56.ErrorText = "This value is not valid"
        Me.dvpBndVal.SetValidationRule(Me.dtpStartdate, ConditionValidationRule56)
        ConditionValidationRule57.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule57.ErrorText = "This value is not valid"
        Me.dvpDEV.SetValidationRule(Me.dtpStartdate, ConditionValidationRule57)
        ConditionValidationRule58.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule58.ErrorText = "This value is not valid"
        Me.dvpBidVal.SetValidationRule(Me.dtpStartdate, ConditionValidationRule58)
        ConditionValidationRule59.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule59.ErrorText = "This value is not valid"
        Me.dvpCshVal.SetValidationRule(Me.dtpStartdate, ConditionValidationRule59)
        ConditionValidationRule60.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule60.ErrorText = "This value is not valid"
        Me.dvpEqtVal.SetValidationRule(Me.dtpStartdate, ConditionValidationRule60)
        ConditionValidationRule61.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule61.ErrorText = "This value is not valid"
        Me.dvpLNK.SetValidationRule(Me.dtpStartdate, ConditionValidationRule61)
        ConditionValidationRule62.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule62.ErrorText = "This value is not valid"
        Me.dvpAdhocPrice.SetValidationRule(Me.dtpStartdate, ConditionValidationRule62)
        ConditionValidationRule63.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule63.ErrorText = "This value is not valid"
        Me.dvpGains.SetValidationRule(Me.dtpStartdate, ConditionValidationRule63)
        ConditionValidationRule64.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule64.ErrorText = "This value is not valid"
        Me.dvpSblVal.SetValidationRule(Me.dtpStartdate, ConditionValidationRule64)
        '
        'chkAddProcess
        '
        Me.chkAddProcess.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.chkAddProcess.CheckOnClick = True
        Me.chkAddProcess.ItemHeight = 20
        Me.chkAddProcess.Items.AddRange(New DevExpress.XtraEditors.Controls.CheckedListBoxItem() {New DevExpress.XtraEditors.Controls.CheckedListBoxItem(CType(0S, Short), "Trial Balance"), New DevExpress.XtraEditors.Controls.CheckedListBoxItem(CType(5S, Short), "Roll Gains"), New DevExpress.XtraEditors.Controls.CheckedListBoxItem(CType(4S, Short), "Roll NAV")})
        Me.chkAddProcess.Location = New System.Drawing.Point(163, 228)
        Me.chkAddProcess.Name = "chkAddProcess"
        Me.chkAddProcess.Size = New System.Drawing.Size(150, 64)
        Me.chkAddProcess.TabIndex = 10
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(36, 47)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(48, 13)
        Me.LabelControl3.TabIndex = 22
        Me.LabelControl3.Text = "fEnd Date"
        '
        'dtpEndDate
        '
        Me.dtpEndDate.EditValue = Nothing
        Me.dtpEndDate.Location = New System.Drawing.Point(163, 46)
        Me.dtpEndDate.Name = "dtpEndDate"
        Me.dtpEndDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpEndDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpEndDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpEndDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpEndDate.Size = New System.Drawing.Size(125, 20)
        ToolTipTitleItem5.Text = "fEnd Date"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "fPlease Select End Date."
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.dtpEndDate.SuperTip = SuperToolTip5
        Me.dtpEndDate.TabIndex = 3
        ConditionValidationRule65.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule65.ErrorText = "This value is not valid"
        Me.dvpBndValAdmin.SetValidationRule(Me.dtpEndDate, ConditionValidationRule65)
        ConditionValidationRule66.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule66.ErrorText = "This value is not valid"
        Me.dvpSblValAdmin.SetValidationRule(Me.dtpEndDate, ConditionValidationRule66)
        ConditionValidationRule67.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule67.ErrorText = "This value is not valid"
        Me.dvpIRSVal.SetValidationRule(Me.dtpEndDate, ConditionValidationRule67)
        ConditionValidationRule68.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule68.ErrorText = "This value is not valid"
        Me.dvpFWDVal.SetValidationRule(Me.dtpEndDate, ConditionValidationRule68)
        ConditionValidationRule69.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule69.ErrorText = "This value is not valid"
        Me.dvpDCIVal.SetValidationRule(Me.dtpEndDate, ConditionValidationRule69)
        ConditionValidationRule70.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule70.ErrorText = "This value is not valid"
        Me.dvpEqtValAdmin.SetValidationRule(Me.dtpEndDate, ConditionValidationRule70)
        ConditionValidationRule71.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule71.ErrorText = "This value is not valid"
        Me.dvpCshValAdmin.SetValidationRule(Me.dtpEndDate, ConditionValidationRule71)
        ConditionValidationRule72.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule72.ErrorText = "This value is not valid"
        Me.dvpBidValAdmin.SetValidationRule(Me.dtpEndDate, ConditionValidationRule72)
        ConditionValidationRule73.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule73.ErrorText = "This value is not valid"
        Me.dvpBndVal.SetValidationRule(Me.dtpEndDate, ConditionValidationRule73)
        ConditionValidationRule74.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule74.ErrorText = "This value is not valid"
        Me.dvpBidVal.SetValidationRule(Me.dtpEndDate, ConditionValidationRule74)
        ConditionValidationRule75.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule75.ErrorText = "This value is not valid"
        Me.dvpCshVal.SetValidationRule(Me.dtpEndDate, ConditionValidationRule75)
        ConditionValidationRule76.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule76.ErrorText = "This value is not valid"
        Me.dvpEqtVal.SetValidationRule(Me.dtpEndDate, ConditionValidationRule76)
        ConditionValidationRule77.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule77.ErrorText = "This value is not valid"
        Me.dvpGains.SetValidationRule(Me.dtpEndDate, ConditionValidationRule77)
        ConditionValidationRule78.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule78.ErrorText = "This value is not valid"
        Me.dvpSblVal.SetValidationRule(Me.dtpEndDate, ConditionValidationRule78)
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(36, 205)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(79, 13)
        Me.LabelControl6.TabIndex = 47
        Me.LabelControl6.Text = "fAsset Acc Code"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(36, 73)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(56, 13)
        Me.LabelControl4.TabIndex = 25
        Me.LabelControl4.Text = "fFund Code"
        '
        'cmbAssetAccType
        '
        Me.cmbAssetAccType.Location = New System.Drawing.Point(163, 202)
        Me.cmbAssetAccType.Name = "cmbAssetAccType"
        Me.cmbAssetAccType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbAssetAccType.Properties.Appearance.Options.UseBackColor = True
        Me.cmbAssetAccType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbAssetAccType.Properties.DropDownRows = 8
        Me.cmbAssetAccType.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbAssetAccType.Properties.HotTrackItems = False
        Me.cmbAssetAccType.Properties.NullText = ""
        Me.cmbAssetAccType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbAssetAccType.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbAssetAccType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbAssetAccType.Size = New System.Drawing.Size(125, 20)
        ToolTipTitleItem6.Text = "fFund Code"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "fOption-1. Key in Fund Name or Fund Code and Press Enter." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Option-2. Click the" & " ... for Fund List."
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.cmbAssetAccType.SuperTip = SuperToolTip6
        Me.cmbAssetAccType.TabIndex = 9
        ConditionValidationRule79.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule79.ErrorText = "This value is not valid"
        Me.dvpChangeAssetAccType.SetValidationRule(Me.cmbAssetAccType, ConditionValidationRule79)
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(36, 179)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(67, 13)
        Me.LabelControl10.TabIndex = 45
        Me.LabelControl10.Text = "fGST Exp Flag"
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(36, 125)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(59, 13)
        Me.LabelControl9.TabIndex = 36
        Me.LabelControl9.Text = "fStock Cycle"
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(36, 153)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(45, 13)
        Me.LabelControl7.TabIndex = 39
        Me.LabelControl7.Text = "fExp Flag"
        '
        'cboStockCycle
        '
        Me.cboStockCycle.Location = New System.Drawing.Point(163, 124)
        Me.cboStockCycle.Name = "cboStockCycle"
        Me.cboStockCycle.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cboStockCycle.Properties.Appearance.Options.UseBackColor = True
        Me.cboStockCycle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboStockCycle.Properties.Items.AddRange(New Object() {"Cycle 1", "Cycle 2"})
        Me.cboStockCycle.Size = New System.Drawing.Size(125, 20)
        ToolTipTitleItem7.Text = "fStock Cycle"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "fPlease Select Stock Cycle."
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.cboStockCycle.SuperTip = SuperToolTip7
        Me.cboStockCycle.TabIndex = 6
        ConditionValidationRule80.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule80.ErrorText = "This value is not valid"
        Me.dvpDCIVal.SetValidationRule(Me.cboStockCycle, ConditionValidationRule80)
        ConditionValidationRule81.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule81.ErrorText = "This value is not valid"
        Me.dvpFWDVal.SetValidationRule(Me.cboStockCycle, ConditionValidationRule81)
        ConditionValidationRule82.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule82.ErrorText = "This value is not valid"
        Me.dvpSblValAdmin.SetValidationRule(Me.cboStockCycle, ConditionValidationRule82)
        ConditionValidationRule83.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule83.ErrorText = "This value is not valid"
        Me.dvpIRSVal.SetValidationRule(Me.cboStockCycle, ConditionValidationRule83)
        ConditionValidationRule84.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule84.ErrorText = "This value is not valid"
        Me.dvpCsh.SetValidationRule(Me.cboStockCycle, ConditionValidationRule84)
        ConditionValidationRule85.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule85.ErrorText = "This value is not valid"
        Me.dvpBndVal.SetValidationRule(Me.cboStockCycle, ConditionValidationRule85)
        ConditionValidationRule86.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule86.ErrorText = "This value is not valid"
        Me.dvpBidVal.SetValidationRule(Me.cboStockCycle, ConditionValidationRule86)
        ConditionValidationRule87.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule87.ErrorText = "This value is not valid"
        Me.dvpCshVal.SetValidationRule(Me.cboStockCycle, ConditionValidationRule87)
        ConditionValidationRule88.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule88.ErrorText = "This value is not valid"
        Me.dvpEqtVal.SetValidationRule(Me.cboStockCycle, ConditionValidationRule88)
        ConditionValidationRule89.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule89.ErrorText = "This value is not valid"
        Me.dvpBndValAdmin.SetValidationRule(Me.cboStockCycle, ConditionValidationRule89)
        ConditionValidationRule90.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule90.ErrorText = "This value is not valid"
        Me.dvpEqtValAdmin.SetValidationRule(Me.cboStockCycle, ConditionValidationRule90)
        ConditionValidationRule91.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule91.ErrorText = "This value is not valid"
        Me.dvpCshValAdmin.SetValidationRule(Me.cboStockCycle, ConditionValidationRule91)
        ConditionValidationRule92.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule92.ErrorText = "This value is not valid"
        Me.dvpBidValAdmin.SetValidationRule(Me.cboStockCycle, ConditionValidationRule92)
        ConditionValidationRule93.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule93.ErrorText = "This value is not valid"
        Me.dvpSblVal.SetValidationRule(Me.cboStockCycle, ConditionValidationRule93)
        '
        'cboGSTExpFlag
        '
        Me.cboGSTExpFlag.Location = New System.Drawing.Point(163, 176)
        Me.cboGSTExpFlag.Name = "cboGSTExpFlag"
        Me.cboGSTExpFlag.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cboGSTExpFlag.Properties.Appearance.Options.UseBackColor = True
        Me.cboGSTExpFlag.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboGSTExpFlag.Properties.Items.AddRange(New Object() {"0", "1"})
        Me.cboGSTExpFlag.Size = New System.Drawing.Size(125, 20)
        Me.cboGSTExpFlag.TabIndex = 8
        ConditionValidationRule94.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule94.ErrorText = "This value is not valid"
        Me.dvpEqtExp.SetValidationRule(Me.cboGSTExpFlag, ConditionValidationRule94)
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(36, 99)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(58, 13)
        Me.LabelControl5.TabIndex = 27
        Me.LabelControl5.Text = "fStock Code"
        '
        'cboExpFlag
        '
        Me.cboExpFlag.Location = New System.Drawing.Point(163, 150)
        Me.cboExpFlag.Name = "cboExpFlag"
        Me.cboExpFlag.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cboExpFlag.Properties.Appearance.Options.UseBackColor = True
        Me.cboExpFlag.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboExpFlag.Properties.Items.AddRange(New Object() {"0", "1"})
        Me.cboExpFlag.Size = New System.Drawing.Size(125, 20)
        Me.cboExpFlag.TabIndex = 7
        ConditionValidationRule95.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule95.ErrorText = "This value is not valid"
        Me.dvpEqtExp.SetValidationRule(Me.cboExpFlag, ConditionValidationRule95)
        '
        'cmbFundGroup
        '
        Me.cmbFundGroup.Location = New System.Drawing.Point(163, 72)
        Me.cmbFundGroup.Name = "cmbFundGroup"
        Me.cmbFundGroup.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFundGroup.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFundGroup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbFundGroup.Properties.DropDownRows = 8
        Me.cmbFundGroup.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFundGroup.Properties.HotTrackItems = False
        Me.cmbFundGroup.Properties.NullText = ""
        Me.cmbFundGroup.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbFundGroup.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbFundGroup.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundGroup.Size = New System.Drawing.Size(150, 20)
        ToolTipTitleItem8.Text = "fFund Code"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "fOption-1. Key in Fund Name or Fund Code and Press Enter." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Option-2. Click the" &
    " ... for Fund List."
        SuperToolTip8.Items.Add(ToolTipTitleItem8)
        SuperToolTip8.Items.Add(ToolTipItem8)
        Me.cmbFundGroup.SuperTip = SuperToolTip8
        Me.cmbFundGroup.TabIndex = 4
        ConditionValidationRule96.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule96.ErrorText = "This value is not valid"
        Me.dvpIRS.SetValidationRule(Me.cmbFundGroup, ConditionValidationRule96)
        ConditionValidationRule97.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule97.ErrorText = "This value is not valid"
        Me.dvptb.SetValidationRule(Me.cmbFundGroup, ConditionValidationRule97)
        ConditionValidationRule98.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule98.ErrorText = "This value is not valid"
        Me.dvpEqt.SetValidationRule(Me.cmbFundGroup, ConditionValidationRule98)
        ConditionValidationRule99.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule99.ErrorText = "This value is not valid"
        Me.dvpDCIVal.SetValidationRule(Me.cmbFundGroup, ConditionValidationRule99)
        ConditionValidationRule100.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule100.ErrorText = "This value is not valid"
        Me.dvpFWDVal.SetValidationRule(Me.cmbFundGroup, ConditionValidationRule100)
        ConditionValidationRule101.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule101.ErrorText = "This value is not valid"
        Me.dvpIRSVal.SetValidationRule(Me.cmbFundGroup, ConditionValidationRule101)
        ConditionValidationRule102.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule102.ErrorText = "This value is not valid"
        Me.dvpFWD.SetValidationRule(Me.cmbFundGroup, ConditionValidationRule102)
        ConditionValidationRule103.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule103.ErrorText = "This value is not valid"
        Me.dvpCsh.SetValidationRule(Me.cmbFundGroup, ConditionValidationRule103)
        ConditionValidationRule104.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule104.ErrorText = "This value is not valid"
        Me.dvpBnd.SetValidationRule(Me.cmbFundGroup, ConditionValidationRule104)
        ConditionValidationRule105.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule105.ErrorText = "This value is not valid"
        Me.dvpDevVal.SetValidationRule(Me.cmbFundGroup, ConditionValidationRule105)
        ConditionValidationRule106.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule106.ErrorText = "This value is not valid"
        Me.dvpBndValAdmin.SetValidationRule(Me.cmbFundGroup, ConditionValidationRule106)
        ConditionValidationRule107.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule107.ErrorText = "This value is not valid"
        Me.dvpBndAdmin.SetValidationRule(Me.cmbFundGroup, ConditionValidationRule107)
        ConditionValidationRule108.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule108.ErrorText = "This value is not valid"
        Me.dvpGains.SetValidationRule(Me.cmbFundGroup, ConditionValidationRule108)
        ConditionValidationRule109.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule109.ErrorText = "This value is not valid"
        Me.dvpEqtValAdmin.SetValidationRule(Me.cmbFundGroup, ConditionValidationRule109)
        ConditionValidationRule110.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule110.ErrorText = "This value is not valid"
        Me.dvpCshValAdmin.SetValidationRule(Me.cmbFundGroup, ConditionValidationRule110)
        ConditionValidationRule111.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule111.ErrorText = "This value is not valid"
        Me.dvpCshVal.SetValidationRule(Me.cmbFundGroup, ConditionValidationRule111)
        ConditionValidationRule112.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule112.ErrorText = "This value is not valid"
        Me.dvpEqtAdmin.SetValidationRule(Me.cmbFundGroup, ConditionValidationRule112)
        ConditionValidationRule113.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule113.ErrorText = "This value is not valid"
        Me.dvpEqtVal.SetValidationRule(Me.cmbFundGroup, ConditionValidationRule113)
        ConditionValidationRule114.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule114.ErrorText = "This value is not valid"
        Me.dvpNav.SetValidationRule(Me.cmbFundGroup, ConditionValidationRule114)
        ConditionValidationRule115.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule115.ErrorText = "This value is not valid"
        Me.dvpDEV.SetValidationRule(Me.cmbFundGroup, ConditionValidationRule115)
        ConditionValidationRule116.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule116.ErrorText = "This value is not valid"
        Me.dvpBndVal.SetValidationRule(Me.cmbFundGroup, ConditionValidationRule116)
        ConditionValidationRule117.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule117.ErrorText = "This value is not valid"
        Me.dvpLNK.SetValidationRule(Me.cmbFundGroup, ConditionValidationRule117)
        ConditionValidationRule118.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule118.ErrorText = "This value is not valid"
        Me.dvpDevValAdmin.SetValidationRule(Me.cmbFundGroup, ConditionValidationRule118)
        '
        'PnStep1
        '
        Me.PnStep1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PnStep1.Controls.Add(Me.pcRollItems)
        Me.PnStep1.Controls.Add(Me.PanelControl4)
        Me.PnStep1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PnStep1.Location = New System.Drawing.Point(2, 23)
        Me.PnStep1.Name = "PnStep1"
        Me.PnStep1.Size = New System.Drawing.Size(460, 675)
        Me.PnStep1.TabIndex = 42
        '
        'pcRollItems
        '
        Me.pcRollItems.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pcRollItems.Controls.Add(Me.LblRollType)
        Me.pcRollItems.Controls.Add(Me.rgDiminution)
        Me.pcRollItems.Controls.Add(Me.rgValuation)
        Me.pcRollItems.Controls.Add(Me.rgAdHocUpload)
        Me.pcRollItems.Controls.Add(Me.rgOthers)
        Me.pcRollItems.Controls.Add(Me.rgTran)
        Me.pcRollItems.Dock = System.Windows.Forms.DockStyle.Right
        Me.pcRollItems.Location = New System.Drawing.Point(95, 62)
        Me.pcRollItems.Margin = New System.Windows.Forms.Padding(15)
        Me.pcRollItems.Name = "pcRollItems"
        Me.pcRollItems.Size = New System.Drawing.Size(365, 613)
        Me.pcRollItems.TabIndex = 56
        '
        'LblRollType
        '
        Me.LblRollType.Appearance.Options.UseTextOptions = True
        Me.LblRollType.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LblRollType.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LblRollType.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LblRollType.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblRollType.Location = New System.Drawing.Point(0, 508)
        Me.LblRollType.Name = "LblRollType"
        Me.LblRollType.Padding = New System.Windows.Forms.Padding(0, 25, 0, 0)
        Me.LblRollType.Size = New System.Drawing.Size(365, 200)
        Me.LblRollType.TabIndex = 58
        '
        'rgDiminution
        '
        Me.rgDiminution.Dock = System.Windows.Forms.DockStyle.Top
        Me.rgDiminution.Location = New System.Drawing.Point(0, 469)
        Me.rgDiminution.Name = "rgDiminution"
        Me.rgDiminution.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.rgDiminution.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(32S, Short), "Cash Diminution"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(33S, Short), "Bond Diminution")})
        Me.rgDiminution.Size = New System.Drawing.Size(365, 39)
        Me.rgDiminution.TabIndex = 50
        '
        'rgValuation
        '
        Me.rgValuation.Dock = System.Windows.Forms.DockStyle.Top
        Me.rgValuation.Location = New System.Drawing.Point(0, 314)
        Me.rgValuation.Name = "rgValuation"
        Me.rgValuation.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.rgValuation.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(8S, Short), "Equity Valuation"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(6S, Short), "Bond Valuation"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(7S, Short), "Cash Valuation"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(9S, Short), "Derivative Valuation"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(19S, Short), "Currency Forward Valuation"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(21S, Short), "IRS Valuation"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(20S, Short), "Linked Note Valuation"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(28S, Short), "SBL Valuation"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(10S, Short), "Bid Prive Valuation"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(35S, Short), "UTF Valuation")})
        Me.rgValuation.Size = New System.Drawing.Size(365, 155)
        Me.rgValuation.TabIndex = 1
        '
        'rgAdHocUpload
        '
        Me.rgAdHocUpload.Dock = System.Windows.Forms.DockStyle.Top
        Me.rgAdHocUpload.Location = New System.Drawing.Point(0, 188)
        Me.rgAdHocUpload.Name = "rgAdHocUpload"
        Me.rgAdHocUpload.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.rgAdHocUpload.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(12S, Short), "Ad Hoc Price Upload"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(13S, Short), "Ad Hoc Beta Upload"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(14S, Short), "Ad Hoc Index Upload"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(15S, Short), "Ad Hoc Issuer Size Upload"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(24S, Short), "DP Price Upload (PMB)"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(25S, Short), "SCB Price Upload (VCAM)"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(26S, Short), "SCB Ccy Rate Upload (VCAM)"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(30S, Short), "Rating Upload (Bond Web)")})
        Me.rgAdHocUpload.Size = New System.Drawing.Size(365, 126)
        Me.rgAdHocUpload.TabIndex = 1
        '
        'rgOthers
        '
        Me.rgOthers.Dock = System.Windows.Forms.DockStyle.Top
        Me.rgOthers.Location = New System.Drawing.Point(0, 130)
        Me.rgOthers.Name = "rgOthers"
        Me.rgOthers.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.rgOthers.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(22S, Short), "Equity Expenses"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(23S, Short), "Change Accounting Type"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(29S, Short), "Cash FX Avg. Cost"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(31S, Short), "Roll Exchange")})
        Me.rgOthers.Size = New System.Drawing.Size(365, 58)
        Me.rgOthers.TabIndex = 1
        '
        'rgTran
        '
        Me.rgTran.Dock = System.Windows.Forms.DockStyle.Top
        Me.rgTran.Location = New System.Drawing.Point(0, 0)
        Me.rgTran.Name = "rgTran"
        Me.rgTran.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.rgTran.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(1S, Short), "Equity"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(2S, Short), "Bond"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(3S, Short), "Cash"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(11S, Short), "Derivative"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(18S, Short), "Currency Forward"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(17S, Short), "Interest Rate Swap"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(16S, Short), "Linked Note"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(27S, Short), "SBL"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(34S, Short), "Unit Trust Fund (UTF)")})
        Me.rgTran.Size = New System.Drawing.Size(365, 130)
        Me.rgTran.TabIndex = 1
        '
        'PanelControl4
        '
        Me.PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl4.Controls.Add(Me.fpInfo)
        Me.PanelControl4.Controls.Add(Me.btnInfo)
        Me.PanelControl4.Controls.Add(Me.LabelControl1)
        Me.PanelControl4.Controls.Add(Me.cboRollType)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl4.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(460, 62)
        Me.PanelControl4.TabIndex = 57
        '
        'fpInfo
        '
        Me.fpInfo.Controls.Add(Me.lblInfo)
        Me.fpInfo.Location = New System.Drawing.Point(391, 12)
        Me.fpInfo.Name = "fpInfo"
        Me.fpInfo.Options.AnchorType = DevExpress.Utils.Win.PopupToolWindowAnchor.Right
        Me.fpInfo.OptionsButtonPanel.ButtonPanelHeight = 20
        ButtonImageOptions1.SvgImage = CType(resources.GetObject("ButtonImageOptions1.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        ButtonImageOptions1.SvgImageSize = New System.Drawing.Size(10, 10)
        Me.fpInfo.OptionsButtonPanel.Buttons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.Utils.PeekFormButton("Close", False, ButtonImageOptions1, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, Nothing, -1, True, Nothing, True, False, True, Nothing, -1, False)})
        Me.fpInfo.OptionsButtonPanel.ShowButtonPanel = True
        Me.fpInfo.OwnerControl = Me.btnInfo
        Me.fpInfo.Padding = New System.Windows.Forms.Padding(0, 20, 0, 0)
        Me.fpInfo.Size = New System.Drawing.Size(360, 360)
        Me.fpInfo.TabIndex = 56
        '
        'lblInfo
        '
        Me.lblInfo.Location = New System.Drawing.Point(23, 35)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(0, 13)
        Me.lblInfo.TabIndex = 0
        '
        'btnInfo
        '
        Me.btnInfo.ImageOptions.SvgImage = CType(resources.GetObject("btnInfo.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnInfo.Location = New System.Drawing.Point(347, 14)
        Me.btnInfo.Name = "btnInfo"
        Me.btnInfo.Size = New System.Drawing.Size(38, 36)
        Me.btnInfo.TabIndex = 1
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(47, 23)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(48, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "fRoll Type"
        '
        'cboRollType
        '
        Me.cboRollType.Location = New System.Drawing.Point(150, 20)
        Me.cboRollType.Name = "cboRollType"
        Me.cboRollType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cboRollType.Properties.Appearance.Options.UseBackColor = True
        Me.cboRollType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboRollType.Properties.Items.AddRange(New Object() {"fTrial Balance", "fRoll Gains", "fRoll NAV", "fRoll Transaction", "fValuation", "fOthers", "fAdHocUpload", "fDiminution"})
        Me.cboRollType.Properties.PopupFormMinSize = New System.Drawing.Size(0, 200)
        Me.cboRollType.Size = New System.Drawing.Size(175, 20)
        ToolTipTitleItem9.Text = "fRoll Type"
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = "fPlease Select Roll Type."
        SuperToolTip9.Items.Add(ToolTipTitleItem9)
        SuperToolTip9.Items.Add(ToolTipItem9)
        Me.cboRollType.SuperTip = SuperToolTip9
        Me.cboRollType.TabIndex = 0
        '
        'GrpWarn
        '
        Me.GrpWarn.Controls.Add(Me.ListWarning)
        Me.GrpWarn.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpWarn.Location = New System.Drawing.Point(0, 135)
        Me.GrpWarn.Name = "GrpWarn"
        Me.GrpWarn.Size = New System.Drawing.Size(425, 565)
        Me.GrpWarn.TabIndex = 10
        Me.GrpWarn.Text = "Status | Warning"
        '
        'ListWarning
        '
        Me.ListWarning.Cursor = System.Windows.Forms.Cursors.Default
        Me.ListWarning.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListWarning.HorizontalScrollbar = True
        Me.ListWarning.Location = New System.Drawing.Point(2, 23)
        Me.ListWarning.Name = "ListWarning"
        Me.ListWarning.Size = New System.Drawing.Size(421, 540)
        Me.ListWarning.TabIndex = 1
        '
        'dvptb
        '
        Me.dvptb.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
        '
        'dvpEqt
        '
        Me.dvpEqt.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
        '
        'dvpBnd
        '
        Me.dvpBnd.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
        '
        'dvpCsh
        '
        Me.dvpCsh.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
        '
        'dvpNav
        '
        Me.dvpNav.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
        '
        'dvpBndVal
        '
        Me.dvpBndVal.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
        '
        'dvpCshVal
        '
        Me.dvpCshVal.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
        '
        'dvpEqtVal
        '
        Me.dvpEqtVal.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
        '
        'dvpDevVal
        '
        Me.dvpDevVal.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
        '
        'dvpGains
        '
        Me.dvpGains.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
        '
        'dvpBlank
        '
        Me.dvpBlank.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
        '
        'dvpEqtAdmin
        '
        Me.dvpEqtAdmin.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
        '
        'dvpBndAdmin
        '
        Me.dvpBndAdmin.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
        '
        'dvpBndValAdmin
        '
        Me.dvpBndValAdmin.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
        '
        'dvpCshValAdmin
        '
        Me.dvpCshValAdmin.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
        '
        'dvpEqtValAdmin
        '
        Me.dvpEqtValAdmin.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
        '
        'dvpDevValAdmin
        '
        Me.dvpDevValAdmin.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
        '
        'dvpBidValAdmin
        '
        Me.dvpBidValAdmin.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
        '
        'dvpBidVal
        '
        Me.dvpBidVal.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
        '
        'dvpDEV
        '
        Me.dvpDEV.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
        '
        'dvpAdhocPrice
        '
        Me.dvpAdhocPrice.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
        '
        'dvpFWDVal
        '
        Me.dvpFWDVal.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
        '
        'dvpDCIVal
        '
        Me.dvpDCIVal.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
        '
        'dvpIRSVal
        '
        Me.dvpIRSVal.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
        '
        'GrpPending
        '
        Me.GrpPending.Controls.Add(Me.BtnPendingRollList)
        Me.GrpPending.Dock = System.Windows.Forms.DockStyle.Top
        Me.GrpPending.Location = New System.Drawing.Point(0, 0)
        Me.GrpPending.Name = "GrpPending"
        Me.GrpPending.Size = New System.Drawing.Size(425, 135)
        Me.GrpPending.TabIndex = 44
        Me.GrpPending.Text = "Pending Roll List"
        '
        'BtnPendingRollList
        '
        Me.BtnPendingRollList.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnPendingRollList.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.BtnPendingRollList.ImageOptions.ImageToTextIndent = 10
        Me.BtnPendingRollList.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnPendingRollList.ImageOptions.SvgImage = CType(resources.GetObject("BtnPendingRollList.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BtnPendingRollList.Location = New System.Drawing.Point(31, 49)
        Me.BtnPendingRollList.Name = "BtnPendingRollList"
        Me.BtnPendingRollList.Size = New System.Drawing.Size(365, 52)
        Me.BtnPendingRollList.TabIndex = 27
        Me.BtnPendingRollList.Text = "BtnPendingRollList"
        '
        'PnRight
        '
        Me.PnRight.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PnRight.Controls.Add(Me.GrpWarn)
        Me.PnRight.Controls.Add(Me.GrpPending)
        Me.PnRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.PnRight.Location = New System.Drawing.Point(886, 0)
        Me.PnRight.Name = "PnRight"
        Me.PnRight.Size = New System.Drawing.Size(425, 700)
        Me.PnRight.TabIndex = 45
        '
        'dvpExchg
        '
        Me.dvpExchg.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
        '
        'dvpFXCost
        '
        Me.dvpFXCost.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
        '
        'dvpSblValAdmin
        '
        Me.dvpSblValAdmin.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
        '
        'dvpSblVal
        '
        Me.dvpSblVal.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
        '
        'UcRPRollTransaction
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GrpRoll)
        Me.Controls.Add(Me.PnRight)
        Me.Name = "UcRPRollTransaction"
        Me.Size = New System.Drawing.Size(1311, 700)
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpRoll, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpRoll.ResumeLayout(False)
        CType(Me.PnStep2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnStep2.ResumeLayout(False)
        CType(Me.PnLookUpControsl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnLookUpControsl.ResumeLayout(False)
        Me.PnLookUpControsl.PerformLayout()
        CType(Me.dtpStartdate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpStartdate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAddProcess, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEndDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbAssetAccType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboStockCycle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboGSTExpFlag.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboExpFlag.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundGroup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnStep1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnStep1.ResumeLayout(False)
        CType(Me.pcRollItems, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pcRollItems.ResumeLayout(False)
        CType(Me.rgDiminution.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rgValuation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rgAdHocUpload.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rgOthers.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rgTran.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        Me.PanelControl4.PerformLayout()
        CType(Me.fpInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fpInfo.ResumeLayout(False)
        Me.fpInfo.PerformLayout()
        CType(Me.cboRollType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpWarn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpWarn.ResumeLayout(False)
        CType(Me.ListWarning, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvptb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpEqt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpBnd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpCsh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpNav, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpBndVal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpCshVal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpEqtVal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpDevVal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpGains, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpBlank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpEqtAdmin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpBndAdmin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpBndValAdmin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpCshValAdmin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpEqtValAdmin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpDevValAdmin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpBidValAdmin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpBidVal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpDEV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpAdhocPrice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpLNK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpIRS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpFWD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpFWDVal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpDCIVal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpIRSVal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpEqtExp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpChangeAssetAccType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpPending, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpPending.ResumeLayout(False)
        CType(Me.PnRight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnRight.ResumeLayout(False)
        CType(Me.dvpExchg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpFXCost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpSblValAdmin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpSblVal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
