Partial Class UCRPTradeMatchingList
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UCRPTradeMatchingList))
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule2 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue2 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule3 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue3 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule4 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue4 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim GridFormatRule5 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue5 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule6 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue6 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule7 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue7 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule8 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue8 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule9 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue9 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule10 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue10 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule11 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue11 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule12 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue12 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule13 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue13 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule14 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue14 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule15 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue15 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule16 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue16 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule17 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue17 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule18 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue18 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule19 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue19 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule20 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue20 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule21 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue21 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule22 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue22 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule23 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue23 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule24 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue24 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule25 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue25 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule26 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue26 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule27 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue27 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule28 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue28 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule29 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue29 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule30 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue30 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule31 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue31 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule32 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue32 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule33 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue33 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule34 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue34 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule35 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue35 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule36 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue36 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule37 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue37 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule38 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue38 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule39 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue39 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule40 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue40 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule41 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue41 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule42 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue42 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule43 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue43 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule44 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue44 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule45 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue45 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule46 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue46 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule47 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue47 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule48 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue48 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule49 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue49 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule50 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue50 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule51 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue51 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule52 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue52 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule53 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue53 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule54 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue54 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule55 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue55 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule56 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue56 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule57 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue57 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule58 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue58 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule59 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue59 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule60 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue60 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule61 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue61 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule62 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue62 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule63 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue63 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule64 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue64 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule65 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue65 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Me.gvColStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColMS = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ImageCmbMatch = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.ImageCollection = New DevExpress.Utils.ImageCollection(Me.components)
        Me.gvColStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColQty_Int = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColNP_Int = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColBF_Int = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColCF_Int = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColSD_Int = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColGST_Int = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColAI_Int = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColOF_Int = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColGP_Int = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColMatchedMS = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemImageComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.gvColMatchedStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColMatchedFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColQtyMatch = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColNPMatch = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColBFMatch = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColCFMatch = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColSDMatch = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColGSTMatch = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColAIMatch = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColOFMatch = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColGPMatch = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColQty_Ext = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColNP_Ext = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColBF_Ext = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColCF_Ext = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColSD_Ext = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColGST_Ext = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColAI_Ext = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColOF_Ext = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColGP_Ext = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PnLeft = New DevExpress.XtraEditors.PanelControl()
        Me.GridBroker = New DevExpress.XtraGrid.GridControl()
        Me.GridViewBroker = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColCPCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColBICCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColTranCount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColLocalTranCount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColFileName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColAction = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemBtnAction = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.gvColUnMatchFund = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColUnMatchStock = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GrpOption = New DevExpress.XtraEditors.GroupControl()
        Me.LblReminder = New DevExpress.XtraEditors.LabelControl()
        Me.BtnImport = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.LblLocalForeign = New DevExpress.XtraEditors.LabelControl()
        Me.CmbLocalForeign = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.DtTradeDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblTradeDate = New DevExpress.XtraEditors.LabelControl()
        Me.BtnMapStock = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnMapFund = New DevExpress.XtraEditors.SimpleButton()
        Me.XtraTabTransaction = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPageMatch = New DevExpress.XtraTab.XtraTabPage()
        Me.LblSubtitle = New DevExpress.XtraEditors.LabelControl()
        Me.GridMatch = New DevExpress.XtraGrid.GridControl()
        Me.GridViewMatch = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColBrokerBIC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColTrnCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColStockName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColDealPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColClientBIC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColCurrency = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColBlockQty = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColBlockGrossProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColRefCTMID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColAlloID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColBlockID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColRemark = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColDealPriceExt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColSettleDateExt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PnButton = New DevExpress.XtraEditors.PanelControl()
        Me.BtnCTMReport = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnConfirmMatch = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnBroker = New DevExpress.XtraEditors.SimpleButton()
        Me.PnFilterMatch = New DevExpress.XtraEditors.PanelControl()
        Me.GrpFilterByMatchStatus = New DevExpress.XtraEditors.GroupControl()
        Me.lblChkFilterNotMatch = New DevExpress.XtraEditors.LabelControl()
        Me.ChkFilterNotMatch = New DevExpress.XtraEditors.CheckEdit()
        Me.lblChkFilterPending = New DevExpress.XtraEditors.LabelControl()
        Me.ChkFilterPending = New DevExpress.XtraEditors.CheckEdit()
        Me.lblChkFilterForceMatch = New DevExpress.XtraEditors.LabelControl()
        Me.ChkFilterForceMatch = New DevExpress.XtraEditors.CheckEdit()
        Me.lblChkFilterToleranceMatch = New DevExpress.XtraEditors.LabelControl()
        Me.ChkFilterToleranceMatch = New DevExpress.XtraEditors.CheckEdit()
        Me.lblChkFilterMatch = New DevExpress.XtraEditors.LabelControl()
        Me.ChkFilterMatch = New DevExpress.XtraEditors.CheckEdit()
        Me.XtraTabPageMatched = New DevExpress.XtraTab.XtraTabPage()
        Me.GridMatchedTrade = New DevExpress.XtraGrid.GridControl()
        Me.GridViewMatchedTrade = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColMatchedBrokerBIC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColMatchedTrnCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColMatchedDealPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColMatchedQty = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColMatchedGP = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColMatchedNP = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColMatchedBF = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColMatchedCF = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColMatchedSD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColMatchedGST = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColMatchedAI = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColMatchedOF = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColMatchedClientBIC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColMatchedCurrency = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColMatchedBlockQty = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColmatchedBlockGP = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.ImageCmbMatch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnLeft.SuspendLayout()
        CType(Me.GridBroker, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewBroker, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemBtnAction, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpOption, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpOption.SuspendLayout()
        CType(Me.CmbLocalForeign.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtTradeDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabTransaction, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabTransaction.SuspendLayout()
        Me.XtraTabPageMatch.SuspendLayout()
        CType(Me.GridMatch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewMatch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnButton, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnButton.SuspendLayout()
        CType(Me.PnFilterMatch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnFilterMatch.SuspendLayout()
        CType(Me.GrpFilterByMatchStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpFilterByMatchStatus.SuspendLayout()
        CType(Me.ChkFilterNotMatch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkFilterPending.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkFilterForceMatch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkFilterToleranceMatch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkFilterMatch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPageMatched.SuspendLayout()
        CType(Me.GridMatchedTrade, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewMatchedTrade, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gvColStatus
        '
        Me.gvColStatus.Caption = "gvColStatus"
        Me.gvColStatus.FieldName = "Status"
        Me.gvColStatus.MinWidth = 50
        Me.gvColStatus.Name = "gvColStatus"
        Me.gvColStatus.OptionsColumn.AllowEdit = False
        Me.gvColStatus.Visible = True
        Me.gvColStatus.VisibleIndex = 3
        Me.gvColStatus.Width = 100
        '
        'gvColMS
        '
        Me.gvColMS.AppearanceCell.Options.UseTextOptions = True
        Me.gvColMS.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColMS.AppearanceHeader.Options.UseTextOptions = True
        Me.gvColMS.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColMS.Caption = "gvColMS"
        Me.gvColMS.ColumnEdit = Me.ImageCmbMatch
        Me.gvColMS.FieldName = "MatchStatus"
        Me.gvColMS.MinWidth = 125
        Me.gvColMS.Name = "gvColMS"
        Me.gvColMS.Visible = True
        Me.gvColMS.VisibleIndex = 1
        Me.gvColMS.Width = 150
        '
        'ImageCmbMatch
        '
        Me.ImageCmbMatch.AutoHeight = False
        Me.ImageCmbMatch.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ImageCmbMatch.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Pending", "P", 0), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Matched", "M", 1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Tolerance Matched", "TM", 2), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Force Matched", "FM", 3), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Not Match", "NM", 4)})
        Me.ImageCmbMatch.LargeImages = Me.ImageCollection
        Me.ImageCmbMatch.Name = "ImageCmbMatch"
        Me.ImageCmbMatch.SmallImages = Me.ImageCollection
        '
        'ImageCollection
        '
        Me.ImageCollection.ImageStream = CType(resources.GetObject("ImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection.InsertGalleryImage("ganttview_16x16.png", "images/scheduling/ganttview_16x16.png", DevExpress.Images.ImageResourceCache.Default.GetImage("images/scheduling/ganttview_16x16.png"), 0)
        Me.ImageCollection.Images.SetKeyName(0, "ganttview_16x16.png")
        Me.ImageCollection.InsertGalleryImage("checkbox_16x16.png", "images/content/checkbox_16x16.png", DevExpress.Images.ImageResourceCache.Default.GetImage("images/content/checkbox_16x16.png"), 1)
        Me.ImageCollection.Images.SetKeyName(1, "checkbox_16x16.png")
        Me.ImageCollection.InsertGalleryImage("morefunctions_16x16.png", "images/function%20library/morefunctions_16x16.png", DevExpress.Images.ImageResourceCache.Default.GetImage("images/function%20library/morefunctions_16x16.png"), 2)
        Me.ImageCollection.Images.SetKeyName(2, "morefunctions_16x16.png")
        Me.ImageCollection.InsertGalleryImage("information_16x16.png", "images/function%20library/information_16x16.png", DevExpress.Images.ImageResourceCache.Default.GetImage("images/function%20library/information_16x16.png"), 3)
        Me.ImageCollection.Images.SetKeyName(3, "information_16x16.png")
        Me.ImageCollection.InsertGalleryImage("close_16x16.png", "images/actions/close_16x16.png", DevExpress.Images.ImageResourceCache.Default.GetImage("images/actions/close_16x16.png"), 4)
        Me.ImageCollection.Images.SetKeyName(4, "close_16x16.png")
        '
        'gvColStockCode
        '
        Me.gvColStockCode.AppearanceCell.Options.UseTextOptions = True
        Me.gvColStockCode.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColStockCode.AppearanceHeader.Options.UseTextOptions = True
        Me.gvColStockCode.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColStockCode.Caption = "gvColStockCode"
        Me.gvColStockCode.FieldName = "qStockCode"
        Me.gvColStockCode.Name = "gvColStockCode"
        Me.gvColStockCode.OptionsColumn.AllowEdit = False
        Me.gvColStockCode.Visible = True
        Me.gvColStockCode.VisibleIndex = 5
        '
        'gvColFundCode
        '
        Me.gvColFundCode.AppearanceCell.Options.UseTextOptions = True
        Me.gvColFundCode.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColFundCode.AppearanceHeader.Options.UseTextOptions = True
        Me.gvColFundCode.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColFundCode.Caption = "gvColFundCode"
        Me.gvColFundCode.FieldName = "qFundCode"
        Me.gvColFundCode.Name = "gvColFundCode"
        Me.gvColFundCode.OptionsColumn.AllowEdit = False
        Me.gvColFundCode.Visible = True
        Me.gvColFundCode.VisibleIndex = 3
        '
        'gvColQty_Int
        '
        Me.gvColQty_Int.AppearanceCell.Options.UseTextOptions = True
        Me.gvColQty_Int.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gvColQty_Int.AppearanceHeader.Options.UseTextOptions = True
        Me.gvColQty_Int.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColQty_Int.Caption = "gvColQty_Int"
        Me.gvColQty_Int.DisplayFormat.FormatString = "{0:n}"
        Me.gvColQty_Int.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColQty_Int.FieldName = "AllocationQuantity"
        Me.gvColQty_Int.MinWidth = 50
        Me.gvColQty_Int.Name = "gvColQty_Int"
        Me.gvColQty_Int.OptionsColumn.AllowEdit = False
        Me.gvColQty_Int.Visible = True
        Me.gvColQty_Int.VisibleIndex = 8
        '
        'gvColNP_Int
        '
        Me.gvColNP_Int.AppearanceCell.Options.UseTextOptions = True
        Me.gvColNP_Int.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gvColNP_Int.AppearanceHeader.Options.UseTextOptions = True
        Me.gvColNP_Int.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColNP_Int.Caption = "gvColNP_Int"
        Me.gvColNP_Int.DisplayFormat.FormatString = "{0:n}"
        Me.gvColNP_Int.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColNP_Int.FieldName = "AllocationNetProceed"
        Me.gvColNP_Int.MinWidth = 50
        Me.gvColNP_Int.Name = "gvColNP_Int"
        Me.gvColNP_Int.OptionsColumn.AllowEdit = False
        Me.gvColNP_Int.Visible = True
        Me.gvColNP_Int.VisibleIndex = 10
        '
        'gvColBF_Int
        '
        Me.gvColBF_Int.AppearanceCell.Options.UseTextOptions = True
        Me.gvColBF_Int.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gvColBF_Int.AppearanceHeader.Options.UseTextOptions = True
        Me.gvColBF_Int.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColBF_Int.Caption = "gvColBF_Int"
        Me.gvColBF_Int.DisplayFormat.FormatString = "{0:n}"
        Me.gvColBF_Int.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColBF_Int.FieldName = "AllocationCommission"
        Me.gvColBF_Int.MinWidth = 50
        Me.gvColBF_Int.Name = "gvColBF_Int"
        Me.gvColBF_Int.OptionsColumn.AllowEdit = False
        Me.gvColBF_Int.Visible = True
        Me.gvColBF_Int.VisibleIndex = 11
        '
        'gvColCF_Int
        '
        Me.gvColCF_Int.AppearanceCell.Options.UseTextOptions = True
        Me.gvColCF_Int.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gvColCF_Int.AppearanceHeader.Options.UseTextOptions = True
        Me.gvColCF_Int.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColCF_Int.Caption = "gvColCF_Int"
        Me.gvColCF_Int.DisplayFormat.FormatString = "{0:n}"
        Me.gvColCF_Int.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColCF_Int.FieldName = "ClearingFee"
        Me.gvColCF_Int.MinWidth = 50
        Me.gvColCF_Int.Name = "gvColCF_Int"
        Me.gvColCF_Int.OptionsColumn.AllowEdit = False
        Me.gvColCF_Int.Visible = True
        Me.gvColCF_Int.VisibleIndex = 12
        '
        'gvColSD_Int
        '
        Me.gvColSD_Int.AppearanceCell.Options.UseTextOptions = True
        Me.gvColSD_Int.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gvColSD_Int.AppearanceHeader.Options.UseTextOptions = True
        Me.gvColSD_Int.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColSD_Int.Caption = "gvColSD_Int"
        Me.gvColSD_Int.DisplayFormat.FormatString = "{0:n}"
        Me.gvColSD_Int.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColSD_Int.FieldName = "StampDuty"
        Me.gvColSD_Int.MinWidth = 50
        Me.gvColSD_Int.Name = "gvColSD_Int"
        Me.gvColSD_Int.OptionsColumn.AllowEdit = False
        Me.gvColSD_Int.Visible = True
        Me.gvColSD_Int.VisibleIndex = 13
        '
        'gvColGST_Int
        '
        Me.gvColGST_Int.AppearanceCell.Options.UseTextOptions = True
        Me.gvColGST_Int.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gvColGST_Int.AppearanceHeader.Options.UseTextOptions = True
        Me.gvColGST_Int.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColGST_Int.Caption = "gvColGST_Int"
        Me.gvColGST_Int.DisplayFormat.FormatString = "{0:n}"
        Me.gvColGST_Int.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColGST_Int.FieldName = "GST"
        Me.gvColGST_Int.MinWidth = 50
        Me.gvColGST_Int.Name = "gvColGST_Int"
        Me.gvColGST_Int.OptionsColumn.AllowEdit = False
        Me.gvColGST_Int.Visible = True
        Me.gvColGST_Int.VisibleIndex = 14
        '
        'gvColAI_Int
        '
        Me.gvColAI_Int.AppearanceCell.Options.UseTextOptions = True
        Me.gvColAI_Int.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gvColAI_Int.AppearanceHeader.Options.UseTextOptions = True
        Me.gvColAI_Int.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColAI_Int.Caption = "gvColAI_Int"
        Me.gvColAI_Int.DisplayFormat.FormatString = "{0:n}"
        Me.gvColAI_Int.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColAI_Int.FieldName = "AccInt"
        Me.gvColAI_Int.Name = "gvColAI_Int"
        Me.gvColAI_Int.OptionsColumn.AllowEdit = False
        '
        'gvColOF_Int
        '
        Me.gvColOF_Int.AppearanceCell.Options.UseTextOptions = True
        Me.gvColOF_Int.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gvColOF_Int.AppearanceHeader.Options.UseTextOptions = True
        Me.gvColOF_Int.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColOF_Int.Caption = "gvColOF_Int"
        Me.gvColOF_Int.DisplayFormat.FormatString = "{0:n}"
        Me.gvColOF_Int.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColOF_Int.FieldName = "OtherFee"
        Me.gvColOF_Int.Name = "gvColOF_Int"
        Me.gvColOF_Int.OptionsColumn.AllowEdit = False
        Me.gvColOF_Int.Visible = True
        Me.gvColOF_Int.VisibleIndex = 15
        '
        'gvColGP_Int
        '
        Me.gvColGP_Int.AppearanceCell.Options.UseTextOptions = True
        Me.gvColGP_Int.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gvColGP_Int.AppearanceHeader.Options.UseTextOptions = True
        Me.gvColGP_Int.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColGP_Int.Caption = "gvColGP_Int"
        Me.gvColGP_Int.DisplayFormat.FormatString = "{0:n}"
        Me.gvColGP_Int.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColGP_Int.FieldName = "AllocationGrossProceed"
        Me.gvColGP_Int.MinWidth = 50
        Me.gvColGP_Int.Name = "gvColGP_Int"
        Me.gvColGP_Int.OptionsColumn.AllowEdit = False
        Me.gvColGP_Int.Visible = True
        Me.gvColGP_Int.VisibleIndex = 9
        '
        'gvColMatchedMS
        '
        Me.gvColMatchedMS.Caption = "gvColMatchedMS"
        Me.gvColMatchedMS.ColumnEdit = Me.RepositoryItemImageComboBox1
        Me.gvColMatchedMS.FieldName = "MatchStatus"
        Me.gvColMatchedMS.MinWidth = 125
        Me.gvColMatchedMS.Name = "gvColMatchedMS"
        Me.gvColMatchedMS.OptionsColumn.AllowEdit = False
        Me.gvColMatchedMS.Visible = True
        Me.gvColMatchedMS.VisibleIndex = 0
        Me.gvColMatchedMS.Width = 150
        '
        'RepositoryItemImageComboBox1
        '
        Me.RepositoryItemImageComboBox1.AutoHeight = False
        Me.RepositoryItemImageComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBox1.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Pending", "P", 0), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Matched", "M", 1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Tolerance Match", "TM", 2), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Force Match", "FM", 3), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Not Match", "NM", 4)})
        Me.RepositoryItemImageComboBox1.LargeImages = Me.ImageCollection
        Me.RepositoryItemImageComboBox1.Name = "RepositoryItemImageComboBox1"
        Me.RepositoryItemImageComboBox1.SmallImages = Me.ImageCollection
        '
        'gvColMatchedStockCode
        '
        Me.gvColMatchedStockCode.AppearanceCell.Options.UseTextOptions = True
        Me.gvColMatchedStockCode.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColMatchedStockCode.Caption = "gvColMatchedStockCode"
        Me.gvColMatchedStockCode.FieldName = "qStockCode"
        Me.gvColMatchedStockCode.Name = "gvColMatchedStockCode"
        Me.gvColMatchedStockCode.OptionsColumn.AllowEdit = False
        Me.gvColMatchedStockCode.Visible = True
        Me.gvColMatchedStockCode.VisibleIndex = 3
        '
        'gvColMatchedFundCode
        '
        Me.gvColMatchedFundCode.AppearanceCell.Options.UseTextOptions = True
        Me.gvColMatchedFundCode.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColMatchedFundCode.Caption = "gvColMatchedFundCode"
        Me.gvColMatchedFundCode.FieldName = "qFundCode"
        Me.gvColMatchedFundCode.Name = "gvColMatchedFundCode"
        Me.gvColMatchedFundCode.OptionsColumn.AllowEdit = False
        Me.gvColMatchedFundCode.Visible = True
        Me.gvColMatchedFundCode.VisibleIndex = 5
        '
        'gvColQtyMatch
        '
        Me.gvColQtyMatch.AppearanceHeader.Options.UseTextOptions = True
        Me.gvColQtyMatch.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColQtyMatch.Caption = "gvColQtyMatch"
        Me.gvColQtyMatch.FieldName = "QtyMatch"
        Me.gvColQtyMatch.Name = "gvColQtyMatch"
        Me.gvColQtyMatch.OptionsColumn.AllowEdit = False
        '
        'gvColNPMatch
        '
        Me.gvColNPMatch.AppearanceHeader.Options.UseTextOptions = True
        Me.gvColNPMatch.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColNPMatch.Caption = "gvColNPMatch"
        Me.gvColNPMatch.FieldName = "NPMatch"
        Me.gvColNPMatch.Name = "gvColNPMatch"
        Me.gvColNPMatch.OptionsColumn.AllowEdit = False
        '
        'gvColBFMatch
        '
        Me.gvColBFMatch.AppearanceHeader.Options.UseTextOptions = True
        Me.gvColBFMatch.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColBFMatch.Caption = "gvColBFMatch"
        Me.gvColBFMatch.FieldName = "BFMatch"
        Me.gvColBFMatch.Name = "gvColBFMatch"
        Me.gvColBFMatch.OptionsColumn.AllowEdit = False
        '
        'gvColCFMatch
        '
        Me.gvColCFMatch.AppearanceHeader.Options.UseTextOptions = True
        Me.gvColCFMatch.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColCFMatch.Caption = "gvColCFMatch"
        Me.gvColCFMatch.FieldName = "CFMatch"
        Me.gvColCFMatch.Name = "gvColCFMatch"
        Me.gvColCFMatch.OptionsColumn.AllowEdit = False
        '
        'gvColSDMatch
        '
        Me.gvColSDMatch.AppearanceHeader.Options.UseTextOptions = True
        Me.gvColSDMatch.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColSDMatch.Caption = "gvColSDMatch"
        Me.gvColSDMatch.FieldName = "SDMatch"
        Me.gvColSDMatch.Name = "gvColSDMatch"
        Me.gvColSDMatch.OptionsColumn.AllowEdit = False
        '
        'gvColGSTMatch
        '
        Me.gvColGSTMatch.AppearanceHeader.Options.UseTextOptions = True
        Me.gvColGSTMatch.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColGSTMatch.Caption = "gvColGSTMatch"
        Me.gvColGSTMatch.FieldName = "GSTMatch"
        Me.gvColGSTMatch.Name = "gvColGSTMatch"
        Me.gvColGSTMatch.OptionsColumn.AllowEdit = False
        '
        'gvColAIMatch
        '
        Me.gvColAIMatch.AppearanceHeader.Options.UseTextOptions = True
        Me.gvColAIMatch.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColAIMatch.Caption = "gvColAIMatch"
        Me.gvColAIMatch.FieldName = "AIMatch"
        Me.gvColAIMatch.Name = "gvColAIMatch"
        Me.gvColAIMatch.OptionsColumn.AllowEdit = False
        '
        'gvColOFMatch
        '
        Me.gvColOFMatch.AppearanceHeader.Options.UseTextOptions = True
        Me.gvColOFMatch.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColOFMatch.Caption = "gvColOFMatch"
        Me.gvColOFMatch.FieldName = "OFMatch"
        Me.gvColOFMatch.Name = "gvColOFMatch"
        Me.gvColOFMatch.OptionsColumn.AllowEdit = False
        '
        'gvColGPMatch
        '
        Me.gvColGPMatch.AppearanceHeader.Options.UseTextOptions = True
        Me.gvColGPMatch.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColGPMatch.Caption = "gvColGPMatch"
        Me.gvColGPMatch.FieldName = "GPMatch"
        Me.gvColGPMatch.Name = "gvColGPMatch"
        Me.gvColGPMatch.OptionsColumn.AllowEdit = False
        '
        'gvColQty_Ext
        '
        Me.gvColQty_Ext.AppearanceCell.Options.UseTextOptions = True
        Me.gvColQty_Ext.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gvColQty_Ext.AppearanceHeader.Options.UseTextOptions = True
        Me.gvColQty_Ext.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColQty_Ext.Caption = "gvColQty_Ext"
        Me.gvColQty_Ext.DisplayFormat.FormatString = "{0:n}"
        Me.gvColQty_Ext.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColQty_Ext.FieldName = "QtyExt"
        Me.gvColQty_Ext.Name = "gvColQty_Ext"
        Me.gvColQty_Ext.OptionsColumn.AllowEdit = False
        '
        'gvColNP_Ext
        '
        Me.gvColNP_Ext.AppearanceCell.Options.UseTextOptions = True
        Me.gvColNP_Ext.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gvColNP_Ext.AppearanceHeader.Options.UseTextOptions = True
        Me.gvColNP_Ext.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColNP_Ext.Caption = "gvColNP_Ext"
        Me.gvColNP_Ext.DisplayFormat.FormatString = "{0:n}"
        Me.gvColNP_Ext.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColNP_Ext.FieldName = "NPExt"
        Me.gvColNP_Ext.Name = "gvColNP_Ext"
        Me.gvColNP_Ext.OptionsColumn.AllowEdit = False
        '
        'gvColBF_Ext
        '
        Me.gvColBF_Ext.AppearanceCell.Options.UseTextOptions = True
        Me.gvColBF_Ext.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gvColBF_Ext.AppearanceHeader.Options.UseTextOptions = True
        Me.gvColBF_Ext.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColBF_Ext.Caption = "gvColBF_Ext"
        Me.gvColBF_Ext.DisplayFormat.FormatString = "{0:n}"
        Me.gvColBF_Ext.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColBF_Ext.FieldName = "BFExt"
        Me.gvColBF_Ext.Name = "gvColBF_Ext"
        Me.gvColBF_Ext.OptionsColumn.AllowEdit = False
        '
        'gvColCF_Ext
        '
        Me.gvColCF_Ext.AppearanceCell.Options.UseTextOptions = True
        Me.gvColCF_Ext.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gvColCF_Ext.AppearanceHeader.Options.UseTextOptions = True
        Me.gvColCF_Ext.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColCF_Ext.Caption = "gvColCF_Ext"
        Me.gvColCF_Ext.DisplayFormat.FormatString = "{0:n}"
        Me.gvColCF_Ext.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColCF_Ext.FieldName = "CFExt"
        Me.gvColCF_Ext.Name = "gvColCF_Ext"
        Me.gvColCF_Ext.OptionsColumn.AllowEdit = False
        '
        'gvColSD_Ext
        '
        Me.gvColSD_Ext.AppearanceCell.Options.UseTextOptions = True
        Me.gvColSD_Ext.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gvColSD_Ext.AppearanceHeader.Options.UseTextOptions = True
        Me.gvColSD_Ext.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColSD_Ext.Caption = "gvColSD_Ext"
        Me.gvColSD_Ext.DisplayFormat.FormatString = "{0:n}"
        Me.gvColSD_Ext.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColSD_Ext.FieldName = "SDExt"
        Me.gvColSD_Ext.Name = "gvColSD_Ext"
        Me.gvColSD_Ext.OptionsColumn.AllowEdit = False
        '
        'gvColGST_Ext
        '
        Me.gvColGST_Ext.AppearanceCell.Options.UseTextOptions = True
        Me.gvColGST_Ext.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gvColGST_Ext.AppearanceHeader.Options.UseTextOptions = True
        Me.gvColGST_Ext.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColGST_Ext.Caption = "gvColGST_Ext"
        Me.gvColGST_Ext.DisplayFormat.FormatString = "{0:n}"
        Me.gvColGST_Ext.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColGST_Ext.FieldName = "GSTExt"
        Me.gvColGST_Ext.Name = "gvColGST_Ext"
        Me.gvColGST_Ext.OptionsColumn.AllowEdit = False
        '
        'gvColAI_Ext
        '
        Me.gvColAI_Ext.AppearanceCell.Options.UseTextOptions = True
        Me.gvColAI_Ext.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gvColAI_Ext.AppearanceHeader.Options.UseTextOptions = True
        Me.gvColAI_Ext.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColAI_Ext.Caption = "gvColAI_Ext"
        Me.gvColAI_Ext.DisplayFormat.FormatString = "{0:n}"
        Me.gvColAI_Ext.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColAI_Ext.FieldName = "AIExt"
        Me.gvColAI_Ext.Name = "gvColAI_Ext"
        Me.gvColAI_Ext.OptionsColumn.AllowEdit = False
        '
        'gvColOF_Ext
        '
        Me.gvColOF_Ext.AppearanceCell.Options.UseTextOptions = True
        Me.gvColOF_Ext.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gvColOF_Ext.AppearanceHeader.Options.UseTextOptions = True
        Me.gvColOF_Ext.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColOF_Ext.Caption = "gvColOF_Ext"
        Me.gvColOF_Ext.DisplayFormat.FormatString = "{0:n}"
        Me.gvColOF_Ext.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColOF_Ext.FieldName = "OFExt"
        Me.gvColOF_Ext.Name = "gvColOF_Ext"
        Me.gvColOF_Ext.OptionsColumn.AllowEdit = False
        '
        'gvColGP_Ext
        '
        Me.gvColGP_Ext.AppearanceCell.Options.UseTextOptions = True
        Me.gvColGP_Ext.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gvColGP_Ext.AppearanceHeader.Options.UseTextOptions = True
        Me.gvColGP_Ext.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColGP_Ext.Caption = "gvColGP_Ext"
        Me.gvColGP_Ext.DisplayFormat.FormatString = "{0:n}"
        Me.gvColGP_Ext.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColGP_Ext.FieldName = "GPExt"
        Me.gvColGP_Ext.Name = "gvColGP_Ext"
        Me.gvColGP_Ext.OptionsColumn.AllowEdit = False
        '
        'PnLeft
        '
        Me.PnLeft.Controls.Add(Me.GridBroker)
        Me.PnLeft.Controls.Add(Me.GrpOption)
        Me.PnLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.PnLeft.Location = New System.Drawing.Point(0, 0)
        Me.PnLeft.Name = "PnLeft"
        Me.PnLeft.Size = New System.Drawing.Size(350, 600)
        Me.PnLeft.TabIndex = 0
        '
        'GridBroker
        '
        Me.GridBroker.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridBroker.Location = New System.Drawing.Point(2, 212)
        Me.GridBroker.MainView = Me.GridViewBroker
        Me.GridBroker.Name = "GridBroker"
        Me.GridBroker.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemBtnAction})
        Me.GridBroker.Size = New System.Drawing.Size(346, 386)
        Me.GridBroker.TabIndex = 1
        Me.GridBroker.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewBroker})
        '
        'GridViewBroker
        '
        Me.GridViewBroker.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColCPCode, Me.gvColBICCode, Me.gvColStatus, Me.gvColTranCount, Me.gvColLocalTranCount, Me.gvColFileName, Me.gvColAction, Me.gvColUnMatchFund, Me.gvColUnMatchStock})
        GridFormatRule1.Column = Me.gvColStatus
        GridFormatRule1.ColumnApplyTo = Me.gvColStatus
        GridFormatRule1.Name = "FileStatus_Ready"
        FormatConditionRuleValue1.Appearance.BackColor = System.Drawing.Color.LightGreen
        FormatConditionRuleValue1.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue1.Value1 = "Ready"
        GridFormatRule1.Rule = FormatConditionRuleValue1
        GridFormatRule2.Column = Me.gvColStatus
        GridFormatRule2.ColumnApplyTo = Me.gvColStatus
        GridFormatRule2.Name = "FileStatus_Missing"
        FormatConditionRuleValue2.Appearance.BackColor = System.Drawing.Color.LightCoral
        FormatConditionRuleValue2.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue2.Value1 = "Pending"
        GridFormatRule2.Rule = FormatConditionRuleValue2
        GridFormatRule3.Column = Me.gvColStatus
        GridFormatRule3.ColumnApplyTo = Me.gvColStatus
        GridFormatRule3.Name = "FileStatus_Matched"
        FormatConditionRuleValue3.Appearance.BackColor = System.Drawing.Color.SkyBlue
        FormatConditionRuleValue3.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue3.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue3.Value1 = "Matched"
        GridFormatRule3.Rule = FormatConditionRuleValue3
        GridFormatRule4.Column = Me.gvColStatus
        GridFormatRule4.ColumnApplyTo = Me.gvColStatus
        GridFormatRule4.Name = "FileStatus_Downloaded"
        FormatConditionRuleValue4.Appearance.BackColor = System.Drawing.Color.SkyBlue
        FormatConditionRuleValue4.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue4.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue4.Value1 = "Downloaded"
        GridFormatRule4.Rule = FormatConditionRuleValue4
        Me.GridViewBroker.FormatRules.Add(GridFormatRule1)
        Me.GridViewBroker.FormatRules.Add(GridFormatRule2)
        Me.GridViewBroker.FormatRules.Add(GridFormatRule3)
        Me.GridViewBroker.FormatRules.Add(GridFormatRule4)
        Me.GridViewBroker.GridControl = Me.GridBroker
        Me.GridViewBroker.Name = "GridViewBroker"
        Me.GridViewBroker.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridViewBroker.OptionsCustomization.AllowFilter = False
        Me.GridViewBroker.OptionsCustomization.AllowQuickHideColumns = False
        Me.GridViewBroker.OptionsSelection.CheckBoxSelectorColumnWidth = 25
        Me.GridViewBroker.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewBroker.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.GridViewBroker.OptionsSelection.MultiSelect = True
        Me.GridViewBroker.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.GridViewBroker.OptionsSelection.ShowCheckBoxSelectorInColumnHeader = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridViewBroker.OptionsSelection.ShowCheckBoxSelectorInGroupRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridViewBroker.OptionsView.ShowGroupedColumns = True
        Me.GridViewBroker.OptionsView.ShowGroupPanel = False
        '
        'gvColCPCode
        '
        Me.gvColCPCode.Caption = "gvColCPCode"
        Me.gvColCPCode.FieldName = "qCPCode"
        Me.gvColCPCode.Name = "gvColCPCode"
        Me.gvColCPCode.OptionsColumn.AllowEdit = False
        Me.gvColCPCode.Visible = True
        Me.gvColCPCode.VisibleIndex = 1
        Me.gvColCPCode.Width = 58
        '
        'gvColBICCode
        '
        Me.gvColBICCode.Caption = "gvColBICCode"
        Me.gvColBICCode.FieldName = "BICCode"
        Me.gvColBICCode.Name = "gvColBICCode"
        Me.gvColBICCode.OptionsColumn.AllowEdit = False
        Me.gvColBICCode.Visible = True
        Me.gvColBICCode.VisibleIndex = 2
        Me.gvColBICCode.Width = 46
        '
        'gvColTranCount
        '
        Me.gvColTranCount.AppearanceCell.Options.UseTextOptions = True
        Me.gvColTranCount.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColTranCount.AppearanceHeader.Options.UseTextOptions = True
        Me.gvColTranCount.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColTranCount.Caption = "gvColTranCount"
        Me.gvColTranCount.FieldName = "TranCount"
        Me.gvColTranCount.ImageOptions.Alignment = System.Drawing.StringAlignment.Center
        Me.gvColTranCount.ImageOptions.Image = CType(resources.GetObject("gvColTranCount.ImageOptions.Image"), System.Drawing.Image)
        Me.gvColTranCount.MaxWidth = 25
        Me.gvColTranCount.MinWidth = 25
        Me.gvColTranCount.Name = "gvColTranCount"
        Me.gvColTranCount.OptionsColumn.AllowEdit = False
        Me.gvColTranCount.ToolTip = "No. of Transaction"
        Me.gvColTranCount.Visible = True
        Me.gvColTranCount.VisibleIndex = 4
        Me.gvColTranCount.Width = 25
        '
        'gvColLocalTranCount
        '
        Me.gvColLocalTranCount.AppearanceCell.Options.UseTextOptions = True
        Me.gvColLocalTranCount.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColLocalTranCount.AppearanceHeader.Options.UseTextOptions = True
        Me.gvColLocalTranCount.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColLocalTranCount.Caption = "gvColLocalTranCount"
        Me.gvColLocalTranCount.FieldName = "LocalTranCount"
        Me.gvColLocalTranCount.ImageOptions.Alignment = System.Drawing.StringAlignment.Center
        Me.gvColLocalTranCount.ImageOptions.Image = CType(resources.GetObject("gvColLocalTranCount.ImageOptions.Image"), System.Drawing.Image)
        Me.gvColLocalTranCount.MaxWidth = 25
        Me.gvColLocalTranCount.MinWidth = 25
        Me.gvColLocalTranCount.Name = "gvColLocalTranCount"
        Me.gvColLocalTranCount.OptionsColumn.AllowEdit = False
        Me.gvColLocalTranCount.Visible = True
        Me.gvColLocalTranCount.VisibleIndex = 5
        Me.gvColLocalTranCount.Width = 25
        '
        'gvColFileName
        '
        Me.gvColFileName.Caption = "gvColFileName"
        Me.gvColFileName.FieldName = "FileName"
        Me.gvColFileName.Name = "gvColFileName"
        '
        'gvColAction
        '
        Me.gvColAction.ColumnEdit = Me.RepositoryItemBtnAction
        Me.gvColAction.MaxWidth = 30
        Me.gvColAction.MinWidth = 30
        Me.gvColAction.Name = "gvColAction"
        Me.gvColAction.OptionsColumn.ReadOnly = True
        Me.gvColAction.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways
        Me.gvColAction.Visible = True
        Me.gvColAction.VisibleIndex = 6
        Me.gvColAction.Width = 30
        '
        'RepositoryItemBtnAction
        '
        Me.RepositoryItemBtnAction.AutoHeight = False
        EditorButtonImageOptions1.EnableTransparency = False
        EditorButtonImageOptions1.Image = CType(resources.GetObject("EditorButtonImageOptions1.Image"), System.Drawing.Image)
        ToolTipTitleItem5.Text = "View Transaction(s)"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Click to view Imported Transaction(s) for this broker"
        SuperToolTip3.Items.Add(ToolTipTitleItem5)
        SuperToolTip3.Items.Add(ToolTipItem5)
        EditorButtonImageOptions2.EnableTransparency = False
        EditorButtonImageOptions2.Image = CType(resources.GetObject("EditorButtonImageOptions2.Image"), System.Drawing.Image)
        ToolTipTitleItem6.Text = "Send Upload Reminder"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Click to send Upload Reminder to this broker."
        SuperToolTip4.Items.Add(ToolTipTitleItem6)
        SuperToolTip4.Items.Add(ToolTipItem6)
        Me.RepositoryItemBtnAction.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, True, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, SuperToolTip3, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, True, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, SuperToolTip4, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.RepositoryItemBtnAction.Name = "RepositoryItemBtnAction"
        '
        'gvColUnMatchFund
        '
        Me.gvColUnMatchFund.Caption = "gvColUnMatchFund"
        Me.gvColUnMatchFund.FieldName = "UnMatchFund"
        Me.gvColUnMatchFund.MinWidth = 21
        Me.gvColUnMatchFund.Name = "gvColUnMatchFund"
        Me.gvColUnMatchFund.Width = 81
        '
        'gvColUnMatchStock
        '
        Me.gvColUnMatchStock.Caption = "gvColUnMatchStock"
        Me.gvColUnMatchStock.FieldName = "UnMatchStock"
        Me.gvColUnMatchStock.MinWidth = 21
        Me.gvColUnMatchStock.Name = "gvColUnMatchStock"
        Me.gvColUnMatchStock.Width = 81
        '
        'GrpOption
        '
        Me.GrpOption.Controls.Add(Me.LblReminder)
        Me.GrpOption.Controls.Add(Me.BtnImport)
        Me.GrpOption.Controls.Add(Me.BtnRefresh)
        Me.GrpOption.Controls.Add(Me.LblLocalForeign)
        Me.GrpOption.Controls.Add(Me.CmbLocalForeign)
        Me.GrpOption.Controls.Add(Me.DtTradeDate)
        Me.GrpOption.Controls.Add(Me.LblTradeDate)
        Me.GrpOption.Dock = System.Windows.Forms.DockStyle.Top
        Me.GrpOption.Location = New System.Drawing.Point(2, 2)
        Me.GrpOption.Name = "GrpOption"
        Me.GrpOption.Size = New System.Drawing.Size(346, 210)
        Me.GrpOption.TabIndex = 7
        Me.GrpOption.Text = "GrpOption"
        '
        'LblReminder
        '
        Me.LblReminder.Appearance.ForeColor = System.Drawing.Color.Crimson
        Me.LblReminder.Appearance.Options.UseForeColor = True
        Me.LblReminder.Appearance.Options.UseTextOptions = True
        Me.LblReminder.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LblReminder.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LblReminder.Location = New System.Drawing.Point(15, 179)
        Me.LblReminder.Name = "LblReminder"
        Me.LblReminder.Size = New System.Drawing.Size(319, 26)
        Me.LblReminder.TabIndex = 8
        Me.LblReminder.Text = "*** Double click the highlighted Broker to View and Map"
        '
        'BtnImport
        '
        Me.BtnImport.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnImport.ImageOptions.Image = CType(resources.GetObject("BtnImport.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnImport.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnImport.Location = New System.Drawing.Point(189, 108)
        Me.BtnImport.Name = "BtnImport"
        Me.BtnImport.Size = New System.Drawing.Size(100, 60)
        Me.BtnImport.TabIndex = 3
        Me.BtnImport.Text = "BtnImport"
        '
        'BtnRefresh
        '
        Me.BtnRefresh.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnRefresh.ImageOptions.Image = CType(resources.GetObject("BtnRefresh.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRefresh.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnRefresh.Location = New System.Drawing.Point(82, 107)
        Me.BtnRefresh.Name = "BtnRefresh"
        Me.BtnRefresh.Size = New System.Drawing.Size(100, 60)
        Me.BtnRefresh.TabIndex = 2
        Me.BtnRefresh.Text = "BtnRefresh"
        '
        'LblLocalForeign
        '
        Me.LblLocalForeign.Location = New System.Drawing.Point(44, 72)
        Me.LblLocalForeign.Name = "LblLocalForeign"
        Me.LblLocalForeign.Size = New System.Drawing.Size(73, 13)
        Me.LblLocalForeign.TabIndex = 7
        Me.LblLocalForeign.Text = "LblLocalForeign"
        '
        'CmbLocalForeign
        '
        Me.CmbLocalForeign.Location = New System.Drawing.Point(147, 69)
        Me.CmbLocalForeign.Name = "CmbLocalForeign"
        Me.CmbLocalForeign.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbLocalForeign.Properties.Appearance.Options.UseBackColor = True
        Me.CmbLocalForeign.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbLocalForeign.Properties.Items.AddRange(New Object() {"LOCAL", "FOREIGN"})
        Me.CmbLocalForeign.Size = New System.Drawing.Size(100, 20)
        Me.CmbLocalForeign.TabIndex = 1
        '
        'DtTradeDate
        '
        Me.DtTradeDate.EditValue = Nothing
        Me.DtTradeDate.Location = New System.Drawing.Point(147, 43)
        Me.DtTradeDate.Name = "DtTradeDate"
        Me.DtTradeDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.DtTradeDate.Properties.Appearance.Options.UseBackColor = True
        Me.DtTradeDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DtTradeDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DtTradeDate.Size = New System.Drawing.Size(150, 20)
        Me.DtTradeDate.TabIndex = 0
        '
        'LblTradeDate
        '
        Me.LblTradeDate.Location = New System.Drawing.Point(44, 46)
        Me.LblTradeDate.Name = "LblTradeDate"
        Me.LblTradeDate.Size = New System.Drawing.Size(64, 13)
        Me.LblTradeDate.TabIndex = 6
        Me.LblTradeDate.Text = "LblTradeDate"
        '
        'BtnMapStock
        '
        Me.BtnMapStock.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnMapStock.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnMapStock.ImageOptions.Image = CType(resources.GetObject("BtnMapStock.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnMapStock.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnMapStock.Location = New System.Drawing.Point(77, 2)
        Me.BtnMapStock.Name = "BtnMapStock"
        Me.BtnMapStock.Size = New System.Drawing.Size(75, 66)
        Me.BtnMapStock.TabIndex = 52
        Me.BtnMapStock.Text = "BtnMapStock"
        '
        'BtnMapFund
        '
        Me.BtnMapFund.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnMapFund.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnMapFund.ImageOptions.Image = CType(resources.GetObject("BtnMapFund.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnMapFund.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnMapFund.Location = New System.Drawing.Point(2, 2)
        Me.BtnMapFund.Name = "BtnMapFund"
        Me.BtnMapFund.Size = New System.Drawing.Size(75, 66)
        Me.BtnMapFund.TabIndex = 51
        Me.BtnMapFund.Text = "BtnMapFund"
        '
        'XtraTabTransaction
        '
        Me.XtraTabTransaction.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabTransaction.Location = New System.Drawing.Point(350, 0)
        Me.XtraTabTransaction.Name = "XtraTabTransaction"
        Me.XtraTabTransaction.SelectedTabPage = Me.XtraTabPageMatch
        Me.XtraTabTransaction.Size = New System.Drawing.Size(930, 600)
        Me.XtraTabTransaction.TabIndex = 1
        Me.XtraTabTransaction.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPageMatch, Me.XtraTabPageMatched})
        '
        'XtraTabPageMatch
        '
        Me.XtraTabPageMatch.Controls.Add(Me.LblSubtitle)
        Me.XtraTabPageMatch.Controls.Add(Me.GridMatch)
        Me.XtraTabPageMatch.Controls.Add(Me.PnButton)
        Me.XtraTabPageMatch.Controls.Add(Me.PnFilterMatch)
        Me.XtraTabPageMatch.Name = "XtraTabPageMatch"
        Me.XtraTabPageMatch.Size = New System.Drawing.Size(928, 577)
        Me.XtraTabPageMatch.Text = "XtraTabPageMatch"
        '
        'LblSubtitle
        '
        Me.LblSubtitle.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LblSubtitle.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Italic)
        Me.LblSubtitle.Appearance.Options.UseBackColor = True
        Me.LblSubtitle.Appearance.Options.UseFont = True
        Me.LblSubtitle.Location = New System.Drawing.Point(77, 80)
        Me.LblSubtitle.Name = "LblSubtitle"
        Me.LblSubtitle.Size = New System.Drawing.Size(176, 13)
        Me.LblSubtitle.TabIndex = 5
        Me.LblSubtitle.Text = "* Double click the row to view details"
        '
        'GridMatch
        '
        Me.GridMatch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridMatch.Location = New System.Drawing.Point(0, 65)
        Me.GridMatch.MainView = Me.GridViewMatch
        Me.GridMatch.Name = "GridMatch"
        Me.GridMatch.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ImageCmbMatch})
        Me.GridMatch.Size = New System.Drawing.Size(928, 442)
        Me.GridMatch.TabIndex = 4
        Me.GridMatch.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewMatch})
        '
        'GridViewMatch
        '
        Me.GridViewMatch.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColMS, Me.gvColBrokerBIC, Me.gvColTrnCode, Me.gvColStockCode, Me.gvColStockName, Me.gvColFundCode, Me.gvColDealPrice, Me.gvColQty_Int, Me.gvColQty_Ext, Me.gvColGP_Int, Me.gvColGP_Ext, Me.gvColNP_Int, Me.gvColNP_Ext, Me.gvColBF_Int, Me.gvColBF_Ext, Me.gvColCF_Int, Me.gvColCF_Ext, Me.gvColSD_Int, Me.gvColSD_Ext, Me.gvColGST_Int, Me.gvColGST_Ext, Me.gvColOF_Int, Me.gvColOF_Ext, Me.gvColAI_Int, Me.gvColAI_Ext, Me.gvColClientBIC, Me.gvColCurrency, Me.gvColBlockQty, Me.gvColBlockGrossProceed, Me.gvColRefCTMID, Me.gvColQtyMatch, Me.gvColGPMatch, Me.gvColNPMatch, Me.gvColBFMatch, Me.gvColCFMatch, Me.gvColSDMatch, Me.gvColGSTMatch, Me.gvColAIMatch, Me.gvColOFMatch, Me.gvColAlloID, Me.gvColBlockID, Me.gvColRemark, Me.GvColDealPriceExt, Me.GvColSettleDateExt})
        GridFormatRule5.Column = Me.gvColMS
        GridFormatRule5.ColumnApplyTo = Me.gvColMS
        GridFormatRule5.Name = "MatchStatus_M"
        FormatConditionRuleValue5.Appearance.BackColor = System.Drawing.Color.LightGreen
        FormatConditionRuleValue5.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue5.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue5.Value1 = "M"
        FormatConditionRuleValue5.Value2 = ""
        GridFormatRule5.Rule = FormatConditionRuleValue5
        GridFormatRule6.Column = Me.gvColMS
        GridFormatRule6.ColumnApplyTo = Me.gvColMS
        GridFormatRule6.Name = "MatchStatus_FM"
        FormatConditionRuleValue6.Appearance.BackColor = System.Drawing.Color.LightGreen
        FormatConditionRuleValue6.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue6.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue6.Value1 = "FM"
        GridFormatRule6.Rule = FormatConditionRuleValue6
        GridFormatRule7.Column = Me.gvColMS
        GridFormatRule7.ColumnApplyTo = Me.gvColMS
        GridFormatRule7.Name = "MatchStatus_TM"
        FormatConditionRuleValue7.Appearance.BackColor = System.Drawing.Color.Moccasin
        FormatConditionRuleValue7.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue7.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue7.Value1 = "TM"
        GridFormatRule7.Rule = FormatConditionRuleValue7
        GridFormatRule8.Column = Me.gvColMS
        GridFormatRule8.ColumnApplyTo = Me.gvColMS
        GridFormatRule8.Name = "MatchStatus_NM"
        FormatConditionRuleValue8.Appearance.BackColor = System.Drawing.Color.LightCoral
        FormatConditionRuleValue8.Appearance.ForeColor = System.Drawing.Color.Black
        FormatConditionRuleValue8.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue8.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue8.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue8.Value1 = "NM"
        GridFormatRule8.Rule = FormatConditionRuleValue8
        GridFormatRule9.Column = Me.gvColStockCode
        GridFormatRule9.ColumnApplyTo = Me.gvColStockCode
        GridFormatRule9.Name = "StockCode_NA"
        FormatConditionRuleValue9.Appearance.BackColor = System.Drawing.Color.LightCoral
        FormatConditionRuleValue9.Appearance.ForeColor = System.Drawing.Color.White
        FormatConditionRuleValue9.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue9.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue9.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue9.Value1 = "N/A"
        GridFormatRule9.Rule = FormatConditionRuleValue9
        GridFormatRule10.Column = Me.gvColFundCode
        GridFormatRule10.ColumnApplyTo = Me.gvColFundCode
        GridFormatRule10.Name = "FundCode_NA"
        FormatConditionRuleValue10.Appearance.BackColor = System.Drawing.Color.LightCoral
        FormatConditionRuleValue10.Appearance.ForeColor = System.Drawing.Color.White
        FormatConditionRuleValue10.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue10.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue10.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue10.Value1 = "N/A"
        GridFormatRule10.Rule = FormatConditionRuleValue10
        GridFormatRule11.Column = Me.gvColMS
        GridFormatRule11.ColumnApplyTo = Me.gvColQty_Int
        GridFormatRule11.Name = "QTY_TM"
        FormatConditionRuleValue11.Appearance.BackColor = System.Drawing.Color.Moccasin
        FormatConditionRuleValue11.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue11.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue11.Value1 = "TM"
        GridFormatRule11.Rule = FormatConditionRuleValue11
        GridFormatRule12.Column = Me.gvColMS
        GridFormatRule12.ColumnApplyTo = Me.gvColNP_Int
        GridFormatRule12.Name = "NP_TM"
        FormatConditionRuleValue12.Appearance.BackColor = System.Drawing.Color.Moccasin
        FormatConditionRuleValue12.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue12.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue12.Value1 = "TM"
        GridFormatRule12.Rule = FormatConditionRuleValue12
        GridFormatRule13.Column = Me.gvColMS
        GridFormatRule13.ColumnApplyTo = Me.gvColBF_Int
        GridFormatRule13.Name = "BF_TM"
        FormatConditionRuleValue13.Appearance.BackColor = System.Drawing.Color.Moccasin
        FormatConditionRuleValue13.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue13.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue13.Value1 = "TM"
        GridFormatRule13.Rule = FormatConditionRuleValue13
        GridFormatRule14.Column = Me.gvColMS
        GridFormatRule14.ColumnApplyTo = Me.gvColCF_Int
        GridFormatRule14.Name = "CF_TM"
        FormatConditionRuleValue14.Appearance.BackColor = System.Drawing.Color.Moccasin
        FormatConditionRuleValue14.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue14.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue14.Value1 = "TM"
        GridFormatRule14.Rule = FormatConditionRuleValue14
        GridFormatRule15.Column = Me.gvColMS
        GridFormatRule15.ColumnApplyTo = Me.gvColSD_Int
        GridFormatRule15.Name = "SD_TM"
        FormatConditionRuleValue15.Appearance.BackColor = System.Drawing.Color.Moccasin
        FormatConditionRuleValue15.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue15.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue15.Value1 = "TM"
        GridFormatRule15.Rule = FormatConditionRuleValue15
        GridFormatRule16.Column = Me.gvColMS
        GridFormatRule16.ColumnApplyTo = Me.gvColGST_Int
        GridFormatRule16.Name = "GST_TM"
        FormatConditionRuleValue16.Appearance.BackColor = System.Drawing.Color.Moccasin
        FormatConditionRuleValue16.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue16.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue16.Value1 = "TM"
        GridFormatRule16.Rule = FormatConditionRuleValue16
        GridFormatRule17.Column = Me.gvColMS
        GridFormatRule17.ColumnApplyTo = Me.gvColAI_Int
        GridFormatRule17.Name = "AI_TM"
        FormatConditionRuleValue17.Appearance.BackColor = System.Drawing.Color.Moccasin
        FormatConditionRuleValue17.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue17.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue17.Value1 = "TM"
        GridFormatRule17.Rule = FormatConditionRuleValue17
        GridFormatRule18.Column = Me.gvColMS
        GridFormatRule18.ColumnApplyTo = Me.gvColOF_Int
        GridFormatRule18.Name = "OF_TM"
        FormatConditionRuleValue18.Appearance.BackColor = System.Drawing.Color.Moccasin
        FormatConditionRuleValue18.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue18.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue18.Value1 = "TM"
        GridFormatRule18.Rule = FormatConditionRuleValue18
        GridFormatRule19.Column = Me.gvColMS
        GridFormatRule19.ColumnApplyTo = Me.gvColQty_Int
        GridFormatRule19.Name = "QTY_NM"
        FormatConditionRuleValue19.Appearance.BackColor = System.Drawing.Color.LightCoral
        FormatConditionRuleValue19.Appearance.ForeColor = System.Drawing.Color.Black
        FormatConditionRuleValue19.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue19.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue19.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue19.Value1 = "NM"
        GridFormatRule19.Rule = FormatConditionRuleValue19
        GridFormatRule20.Column = Me.gvColMS
        GridFormatRule20.ColumnApplyTo = Me.gvColGP_Int
        GridFormatRule20.Name = "GP_NM"
        FormatConditionRuleValue20.Appearance.BackColor = System.Drawing.Color.LightCoral
        FormatConditionRuleValue20.Appearance.ForeColor = System.Drawing.Color.Black
        FormatConditionRuleValue20.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue20.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue20.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue20.Value1 = "NM"
        GridFormatRule20.Rule = FormatConditionRuleValue20
        GridFormatRule21.Column = Me.gvColMS
        GridFormatRule21.ColumnApplyTo = Me.gvColNP_Int
        GridFormatRule21.Name = "NP_NM"
        FormatConditionRuleValue21.Appearance.BackColor = System.Drawing.Color.LightCoral
        FormatConditionRuleValue21.Appearance.ForeColor = System.Drawing.Color.Black
        FormatConditionRuleValue21.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue21.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue21.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue21.Value1 = "NM"
        GridFormatRule21.Rule = FormatConditionRuleValue21
        GridFormatRule22.Column = Me.gvColMS
        GridFormatRule22.ColumnApplyTo = Me.gvColBF_Int
        GridFormatRule22.Name = "BF_NM"
        FormatConditionRuleValue22.Appearance.BackColor = System.Drawing.Color.LightCoral
        FormatConditionRuleValue22.Appearance.ForeColor = System.Drawing.Color.Black
        FormatConditionRuleValue22.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue22.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue22.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue22.Value1 = "NM"
        GridFormatRule22.Rule = FormatConditionRuleValue22
        GridFormatRule23.Column = Me.gvColMS
        GridFormatRule23.ColumnApplyTo = Me.gvColCF_Int
        GridFormatRule23.Name = "CF_NM"
        FormatConditionRuleValue23.Appearance.BackColor = System.Drawing.Color.LightCoral
        FormatConditionRuleValue23.Appearance.ForeColor = System.Drawing.Color.Black
        FormatConditionRuleValue23.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue23.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue23.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue23.Value1 = "NM"
        GridFormatRule23.Rule = FormatConditionRuleValue23
        GridFormatRule24.Column = Me.gvColMS
        GridFormatRule24.ColumnApplyTo = Me.gvColSD_Int
        GridFormatRule24.Name = "SD_NM"
        FormatConditionRuleValue24.Appearance.BackColor = System.Drawing.Color.LightCoral
        FormatConditionRuleValue24.Appearance.ForeColor = System.Drawing.Color.Black
        FormatConditionRuleValue24.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue24.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue24.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue24.Value1 = "NM"
        GridFormatRule24.Rule = FormatConditionRuleValue24
        GridFormatRule25.Column = Me.gvColMS
        GridFormatRule25.ColumnApplyTo = Me.gvColGST_Int
        GridFormatRule25.Name = "GST_NM"
        FormatConditionRuleValue25.Appearance.BackColor = System.Drawing.Color.LightCoral
        FormatConditionRuleValue25.Appearance.ForeColor = System.Drawing.Color.Black
        FormatConditionRuleValue25.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue25.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue25.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue25.Value1 = "NM"
        GridFormatRule25.Rule = FormatConditionRuleValue25
        GridFormatRule26.Column = Me.gvColMS
        GridFormatRule26.ColumnApplyTo = Me.gvColAI_Int
        GridFormatRule26.Name = "AI_NM"
        FormatConditionRuleValue26.Appearance.BackColor = System.Drawing.Color.LightCoral
        FormatConditionRuleValue26.Appearance.ForeColor = System.Drawing.Color.Black
        FormatConditionRuleValue26.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue26.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue26.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue26.Value1 = "NM"
        GridFormatRule26.Rule = FormatConditionRuleValue26
        GridFormatRule27.Column = Me.gvColMS
        GridFormatRule27.ColumnApplyTo = Me.gvColOF_Int
        GridFormatRule27.Name = "OF_NM"
        FormatConditionRuleValue27.Appearance.BackColor = System.Drawing.Color.LightCoral
        FormatConditionRuleValue27.Appearance.ForeColor = System.Drawing.Color.Black
        FormatConditionRuleValue27.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue27.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue27.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue27.Value1 = "NM"
        GridFormatRule27.Rule = FormatConditionRuleValue27
        GridFormatRule28.Column = Me.gvColMS
        GridFormatRule28.ColumnApplyTo = Me.gvColQty_Int
        GridFormatRule28.Name = "QTY_M"
        FormatConditionRuleValue28.Appearance.BackColor = System.Drawing.Color.LightGreen
        FormatConditionRuleValue28.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue28.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue28.Value1 = "M"
        GridFormatRule28.Rule = FormatConditionRuleValue28
        GridFormatRule29.Column = Me.gvColMS
        GridFormatRule29.ColumnApplyTo = Me.gvColGP_Int
        GridFormatRule29.Name = "GP_M"
        FormatConditionRuleValue29.Appearance.BackColor = System.Drawing.Color.LightGreen
        FormatConditionRuleValue29.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue29.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue29.Value1 = "M"
        GridFormatRule29.Rule = FormatConditionRuleValue29
        GridFormatRule30.Column = Me.gvColMS
        GridFormatRule30.ColumnApplyTo = Me.gvColNP_Int
        GridFormatRule30.Name = "NP_M"
        FormatConditionRuleValue30.Appearance.BackColor = System.Drawing.Color.LightGreen
        FormatConditionRuleValue30.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue30.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue30.Value1 = "M"
        GridFormatRule30.Rule = FormatConditionRuleValue30
        GridFormatRule31.Column = Me.gvColMS
        GridFormatRule31.ColumnApplyTo = Me.gvColBF_Int
        GridFormatRule31.Name = "BF_M"
        FormatConditionRuleValue31.Appearance.BackColor = System.Drawing.Color.LightGreen
        FormatConditionRuleValue31.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue31.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue31.Value1 = "M"
        GridFormatRule31.Rule = FormatConditionRuleValue31
        GridFormatRule32.Column = Me.gvColMS
        GridFormatRule32.ColumnApplyTo = Me.gvColCF_Int
        GridFormatRule32.Name = "CF_M"
        FormatConditionRuleValue32.Appearance.BackColor = System.Drawing.Color.LightGreen
        FormatConditionRuleValue32.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue32.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue32.Value1 = "M"
        GridFormatRule32.Rule = FormatConditionRuleValue32
        GridFormatRule33.Column = Me.gvColMS
        GridFormatRule33.ColumnApplyTo = Me.gvColSD_Int
        GridFormatRule33.Name = "SD_M"
        FormatConditionRuleValue33.Appearance.BackColor = System.Drawing.Color.LightGreen
        FormatConditionRuleValue33.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue33.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue33.Value1 = "M"
        GridFormatRule33.Rule = FormatConditionRuleValue33
        GridFormatRule34.Column = Me.gvColMS
        GridFormatRule34.ColumnApplyTo = Me.gvColGST_Int
        GridFormatRule34.Name = "GST_M"
        FormatConditionRuleValue34.Appearance.BackColor = System.Drawing.Color.LightGreen
        FormatConditionRuleValue34.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue34.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue34.Value1 = "M"
        GridFormatRule34.Rule = FormatConditionRuleValue34
        GridFormatRule35.Column = Me.gvColMS
        GridFormatRule35.ColumnApplyTo = Me.gvColAI_Int
        GridFormatRule35.Name = "AI_M"
        FormatConditionRuleValue35.Appearance.BackColor = System.Drawing.Color.LightGreen
        FormatConditionRuleValue35.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue35.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue35.Value1 = "M"
        GridFormatRule35.Rule = FormatConditionRuleValue35
        GridFormatRule36.Column = Me.gvColMS
        GridFormatRule36.ColumnApplyTo = Me.gvColOF_Int
        GridFormatRule36.Name = "OF_M"
        FormatConditionRuleValue36.Appearance.BackColor = System.Drawing.Color.LightGreen
        FormatConditionRuleValue36.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue36.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue36.Value1 = "M"
        GridFormatRule36.Rule = FormatConditionRuleValue36
        Me.GridViewMatch.FormatRules.Add(GridFormatRule5)
        Me.GridViewMatch.FormatRules.Add(GridFormatRule6)
        Me.GridViewMatch.FormatRules.Add(GridFormatRule7)
        Me.GridViewMatch.FormatRules.Add(GridFormatRule8)
        Me.GridViewMatch.FormatRules.Add(GridFormatRule9)
        Me.GridViewMatch.FormatRules.Add(GridFormatRule10)
        Me.GridViewMatch.FormatRules.Add(GridFormatRule11)
        Me.GridViewMatch.FormatRules.Add(GridFormatRule12)
        Me.GridViewMatch.FormatRules.Add(GridFormatRule13)
        Me.GridViewMatch.FormatRules.Add(GridFormatRule14)
        Me.GridViewMatch.FormatRules.Add(GridFormatRule15)
        Me.GridViewMatch.FormatRules.Add(GridFormatRule16)
        Me.GridViewMatch.FormatRules.Add(GridFormatRule17)
        Me.GridViewMatch.FormatRules.Add(GridFormatRule18)
        Me.GridViewMatch.FormatRules.Add(GridFormatRule19)
        Me.GridViewMatch.FormatRules.Add(GridFormatRule20)
        Me.GridViewMatch.FormatRules.Add(GridFormatRule21)
        Me.GridViewMatch.FormatRules.Add(GridFormatRule22)
        Me.GridViewMatch.FormatRules.Add(GridFormatRule23)
        Me.GridViewMatch.FormatRules.Add(GridFormatRule24)
        Me.GridViewMatch.FormatRules.Add(GridFormatRule25)
        Me.GridViewMatch.FormatRules.Add(GridFormatRule26)
        Me.GridViewMatch.FormatRules.Add(GridFormatRule27)
        Me.GridViewMatch.FormatRules.Add(GridFormatRule28)
        Me.GridViewMatch.FormatRules.Add(GridFormatRule29)
        Me.GridViewMatch.FormatRules.Add(GridFormatRule30)
        Me.GridViewMatch.FormatRules.Add(GridFormatRule31)
        Me.GridViewMatch.FormatRules.Add(GridFormatRule32)
        Me.GridViewMatch.FormatRules.Add(GridFormatRule33)
        Me.GridViewMatch.FormatRules.Add(GridFormatRule34)
        Me.GridViewMatch.FormatRules.Add(GridFormatRule35)
        Me.GridViewMatch.FormatRules.Add(GridFormatRule36)
        Me.GridViewMatch.GridControl = Me.GridMatch
        Me.GridViewMatch.GroupCount = 1
        Me.GridViewMatch.Name = "GridViewMatch"
        Me.GridViewMatch.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridViewMatch.OptionsCustomization.AllowColumnMoving = False
        Me.GridViewMatch.OptionsCustomization.AllowFilter = False
        Me.GridViewMatch.OptionsCustomization.AllowGroup = False
        Me.GridViewMatch.OptionsCustomization.AllowSort = False
        Me.GridViewMatch.OptionsSelection.CheckBoxSelectorColumnWidth = 30
        Me.GridViewMatch.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewMatch.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.GridViewMatch.OptionsSelection.MultiSelect = True
        Me.GridViewMatch.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.GridViewMatch.OptionsSelection.ShowCheckBoxSelectorInGroupRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridViewMatch.OptionsView.ColumnAutoWidth = False
        Me.GridViewMatch.OptionsView.ShowGroupedColumns = True
        Me.GridViewMatch.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gvColBrokerBIC, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gvColMS, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gvColStockCode, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'gvColBrokerBIC
        '
        Me.gvColBrokerBIC.AppearanceCell.Options.UseTextOptions = True
        Me.gvColBrokerBIC.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColBrokerBIC.AppearanceHeader.Options.UseTextOptions = True
        Me.gvColBrokerBIC.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColBrokerBIC.Caption = "gvColBrokerBIC"
        Me.gvColBrokerBIC.FieldName = "BrokerBIC"
        Me.gvColBrokerBIC.Name = "gvColBrokerBIC"
        Me.gvColBrokerBIC.OptionsColumn.AllowEdit = False
        Me.gvColBrokerBIC.Visible = True
        Me.gvColBrokerBIC.VisibleIndex = 2
        '
        'gvColTrnCode
        '
        Me.gvColTrnCode.AppearanceCell.Options.UseTextOptions = True
        Me.gvColTrnCode.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColTrnCode.AppearanceHeader.Options.UseTextOptions = True
        Me.gvColTrnCode.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColTrnCode.Caption = "gvColTrnCode"
        Me.gvColTrnCode.FieldName = "BuySell"
        Me.gvColTrnCode.Name = "gvColTrnCode"
        Me.gvColTrnCode.OptionsColumn.AllowEdit = False
        Me.gvColTrnCode.Visible = True
        Me.gvColTrnCode.VisibleIndex = 4
        '
        'gvColStockName
        '
        Me.gvColStockName.AppearanceCell.Options.UseTextOptions = True
        Me.gvColStockName.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.gvColStockName.AppearanceHeader.Options.UseTextOptions = True
        Me.gvColStockName.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColStockName.Caption = "gvColStockName"
        Me.gvColStockName.FieldName = "StockName"
        Me.gvColStockName.Name = "gvColStockName"
        Me.gvColStockName.OptionsColumn.AllowEdit = False
        Me.gvColStockName.Visible = True
        Me.gvColStockName.VisibleIndex = 6
        '
        'gvColDealPrice
        '
        Me.gvColDealPrice.AppearanceCell.Options.UseTextOptions = True
        Me.gvColDealPrice.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gvColDealPrice.AppearanceHeader.Options.UseTextOptions = True
        Me.gvColDealPrice.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColDealPrice.Caption = "gvColDealPrice"
        Me.gvColDealPrice.DisplayFormat.FormatString = "n6"
        Me.gvColDealPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColDealPrice.FieldName = "DealPrice"
        Me.gvColDealPrice.MinWidth = 50
        Me.gvColDealPrice.Name = "gvColDealPrice"
        Me.gvColDealPrice.OptionsColumn.AllowEdit = False
        Me.gvColDealPrice.Visible = True
        Me.gvColDealPrice.VisibleIndex = 7
        '
        'gvColClientBIC
        '
        Me.gvColClientBIC.AppearanceHeader.Options.UseTextOptions = True
        Me.gvColClientBIC.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColClientBIC.Caption = "gvColClientBIC"
        Me.gvColClientBIC.FieldName = "ClientBIC"
        Me.gvColClientBIC.Name = "gvColClientBIC"
        Me.gvColClientBIC.OptionsColumn.AllowEdit = False
        '
        'gvColCurrency
        '
        Me.gvColCurrency.AppearanceCell.Options.UseTextOptions = True
        Me.gvColCurrency.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColCurrency.AppearanceHeader.Options.UseTextOptions = True
        Me.gvColCurrency.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColCurrency.Caption = "gvColCurrency"
        Me.gvColCurrency.FieldName = "SettCurrency"
        Me.gvColCurrency.MinWidth = 50
        Me.gvColCurrency.Name = "gvColCurrency"
        Me.gvColCurrency.OptionsColumn.AllowEdit = False
        Me.gvColCurrency.Visible = True
        Me.gvColCurrency.VisibleIndex = 16
        '
        'gvColBlockQty
        '
        Me.gvColBlockQty.AppearanceCell.Options.UseTextOptions = True
        Me.gvColBlockQty.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.gvColBlockQty.AppearanceHeader.Options.UseTextOptions = True
        Me.gvColBlockQty.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColBlockQty.Caption = "gvColBlockQty"
        Me.gvColBlockQty.DisplayFormat.FormatString = "{0:n}"
        Me.gvColBlockQty.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColBlockQty.FieldName = "Block_Quantity"
        Me.gvColBlockQty.Name = "gvColBlockQty"
        Me.gvColBlockQty.OptionsColumn.AllowEdit = False
        '
        'gvColBlockGrossProceed
        '
        Me.gvColBlockGrossProceed.AppearanceCell.Options.UseTextOptions = True
        Me.gvColBlockGrossProceed.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.gvColBlockGrossProceed.AppearanceHeader.Options.UseTextOptions = True
        Me.gvColBlockGrossProceed.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColBlockGrossProceed.Caption = "gvColBlockGrossProceed"
        Me.gvColBlockGrossProceed.DisplayFormat.FormatString = "{0:n}"
        Me.gvColBlockGrossProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColBlockGrossProceed.FieldName = "Block_GrossProceed"
        Me.gvColBlockGrossProceed.Name = "gvColBlockGrossProceed"
        Me.gvColBlockGrossProceed.OptionsColumn.AllowEdit = False
        '
        'gvColRefCTMID
        '
        Me.gvColRefCTMID.AppearanceHeader.Options.UseTextOptions = True
        Me.gvColRefCTMID.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColRefCTMID.Caption = "gvColRefCTMID"
        Me.gvColRefCTMID.FieldName = "RefCTM_ID"
        Me.gvColRefCTMID.Name = "gvColRefCTMID"
        Me.gvColRefCTMID.OptionsColumn.AllowEdit = False
        '
        'gvColAlloID
        '
        Me.gvColAlloID.AppearanceHeader.Options.UseTextOptions = True
        Me.gvColAlloID.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColAlloID.Caption = "gvColAlloID"
        Me.gvColAlloID.FieldName = "qAllocationID"
        Me.gvColAlloID.Name = "gvColAlloID"
        '
        'gvColBlockID
        '
        Me.gvColBlockID.Caption = "gvColBlockID"
        Me.gvColBlockID.FieldName = "qBlockID"
        Me.gvColBlockID.Name = "gvColBlockID"
        '
        'gvColRemark
        '
        Me.gvColRemark.Caption = "gvColRemark"
        Me.gvColRemark.FieldName = "Remarks"
        Me.gvColRemark.Name = "gvColRemark"
        '
        'GvColDealPriceExt
        '
        Me.GvColDealPriceExt.Caption = "GvColDealPriceExt"
        Me.GvColDealPriceExt.FieldName = "DealPriceExt"
        Me.GvColDealPriceExt.Name = "GvColDealPriceExt"
        '
        'GvColSettleDateExt
        '
        Me.GvColSettleDateExt.Caption = "GvColSettleDateExt"
        Me.GvColSettleDateExt.FieldName = "SettleDateExt"
        Me.GvColSettleDateExt.Name = "GvColSettleDateExt"
        '
        'PnButton
        '
        Me.PnButton.Controls.Add(Me.BtnCTMReport)
        Me.PnButton.Controls.Add(Me.BtnConfirmMatch)
        Me.PnButton.Controls.Add(Me.BtnBroker)
        Me.PnButton.Controls.Add(Me.BtnMapStock)
        Me.PnButton.Controls.Add(Me.BtnMapFund)
        Me.PnButton.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnButton.Location = New System.Drawing.Point(0, 507)
        Me.PnButton.Name = "PnButton"
        Me.PnButton.Size = New System.Drawing.Size(928, 70)
        Me.PnButton.TabIndex = 4
        '
        'BtnCTMReport
        '
        Me.BtnCTMReport.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnCTMReport.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnCTMReport.ImageOptions.Image = CType(resources.GetObject("BtnCTMReport.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnCTMReport.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnCTMReport.Location = New System.Drawing.Point(234, 2)
        Me.BtnCTMReport.Name = "BtnCTMReport"
        Me.BtnCTMReport.Size = New System.Drawing.Size(82, 66)
        Me.BtnCTMReport.TabIndex = 54
        Me.BtnCTMReport.Text = "BtnCTMReport"
        '
        'BtnConfirmMatch
        '
        Me.BtnConfirmMatch.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnConfirmMatch.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnConfirmMatch.ImageOptions.Image = CType(resources.GetObject("BtnConfirmMatch.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnConfirmMatch.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnConfirmMatch.Location = New System.Drawing.Point(801, 2)
        Me.BtnConfirmMatch.Name = "BtnConfirmMatch"
        Me.BtnConfirmMatch.Size = New System.Drawing.Size(125, 66)
        Me.BtnConfirmMatch.TabIndex = 55
        Me.BtnConfirmMatch.Text = "BtnConfirmMatch"
        '
        'BtnBroker
        '
        Me.BtnBroker.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnBroker.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnBroker.ImageOptions.Image = CType(resources.GetObject("BtnBroker.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnBroker.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnBroker.Location = New System.Drawing.Point(152, 2)
        Me.BtnBroker.Name = "BtnBroker"
        Me.BtnBroker.Size = New System.Drawing.Size(82, 66)
        Me.BtnBroker.TabIndex = 53
        Me.BtnBroker.Text = "BtnBroker"
        '
        'PnFilterMatch
        '
        Me.PnFilterMatch.Controls.Add(Me.GrpFilterByMatchStatus)
        Me.PnFilterMatch.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnFilterMatch.Location = New System.Drawing.Point(0, 0)
        Me.PnFilterMatch.Name = "PnFilterMatch"
        Me.PnFilterMatch.Size = New System.Drawing.Size(928, 65)
        Me.PnFilterMatch.TabIndex = 0
        '
        'GrpFilterByMatchStatus
        '
        Me.GrpFilterByMatchStatus.Controls.Add(Me.lblChkFilterNotMatch)
        Me.GrpFilterByMatchStatus.Controls.Add(Me.ChkFilterNotMatch)
        Me.GrpFilterByMatchStatus.Controls.Add(Me.lblChkFilterPending)
        Me.GrpFilterByMatchStatus.Controls.Add(Me.ChkFilterPending)
        Me.GrpFilterByMatchStatus.Controls.Add(Me.lblChkFilterForceMatch)
        Me.GrpFilterByMatchStatus.Controls.Add(Me.ChkFilterForceMatch)
        Me.GrpFilterByMatchStatus.Controls.Add(Me.lblChkFilterToleranceMatch)
        Me.GrpFilterByMatchStatus.Controls.Add(Me.ChkFilterToleranceMatch)
        Me.GrpFilterByMatchStatus.Controls.Add(Me.lblChkFilterMatch)
        Me.GrpFilterByMatchStatus.Controls.Add(Me.ChkFilterMatch)
        Me.GrpFilterByMatchStatus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpFilterByMatchStatus.Location = New System.Drawing.Point(2, 2)
        Me.GrpFilterByMatchStatus.Name = "GrpFilterByMatchStatus"
        Me.GrpFilterByMatchStatus.Size = New System.Drawing.Size(924, 61)
        Me.GrpFilterByMatchStatus.TabIndex = 0
        Me.GrpFilterByMatchStatus.Text = "GrpFilterByMatchStatus"
        '
        'lblChkFilterNotMatch
        '
        Me.lblChkFilterNotMatch.Appearance.ImageIndex = 4
        Me.lblChkFilterNotMatch.Appearance.ImageList = Me.ImageCollection
        Me.lblChkFilterNotMatch.Appearance.Options.UseImageIndex = True
        Me.lblChkFilterNotMatch.Appearance.Options.UseImageList = True
        Me.lblChkFilterNotMatch.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblChkFilterNotMatch.Location = New System.Drawing.Point(679, 30)
        Me.lblChkFilterNotMatch.Name = "lblChkFilterNotMatch"
        Me.lblChkFilterNotMatch.Size = New System.Drawing.Size(70, 20)
        Me.lblChkFilterNotMatch.TabIndex = 10
        Me.lblChkFilterNotMatch.Text = "Not Match"
        '
        'ChkFilterNotMatch
        '
        Me.ChkFilterNotMatch.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ChkFilterNotMatch.Location = New System.Drawing.Point(657, 30)
        Me.ChkFilterNotMatch.Name = "ChkFilterNotMatch"
        Me.ChkFilterNotMatch.Properties.Caption = ""
        Me.ChkFilterNotMatch.Properties.HtmlImages = Me.ImageCollection
        Me.ChkFilterNotMatch.Properties.ImageOptions.ImageIndexChecked = 1
        Me.ChkFilterNotMatch.Properties.ImageOptions.ImageIndexGrayed = 1
        Me.ChkFilterNotMatch.Properties.ImageOptions.ImageIndexUnchecked = 1
        Me.ChkFilterNotMatch.Properties.ImageOptions.Images = Me.ImageCollection
        Me.ChkFilterNotMatch.Size = New System.Drawing.Size(16, 18)
        Me.ChkFilterNotMatch.TabIndex = 5
        '
        'lblChkFilterPending
        '
        Me.lblChkFilterPending.Appearance.ImageIndex = 0
        Me.lblChkFilterPending.Appearance.ImageList = Me.ImageCollection
        Me.lblChkFilterPending.Appearance.Options.UseImageIndex = True
        Me.lblChkFilterPending.Appearance.Options.UseImageList = True
        Me.lblChkFilterPending.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblChkFilterPending.Location = New System.Drawing.Point(200, 30)
        Me.lblChkFilterPending.Name = "lblChkFilterPending"
        Me.lblChkFilterPending.Size = New System.Drawing.Size(59, 20)
        Me.lblChkFilterPending.TabIndex = 8
        Me.lblChkFilterPending.Text = "Pending"
        '
        'ChkFilterPending
        '
        Me.ChkFilterPending.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ChkFilterPending.Location = New System.Drawing.Point(178, 30)
        Me.ChkFilterPending.Name = "ChkFilterPending"
        Me.ChkFilterPending.Properties.Caption = ""
        Me.ChkFilterPending.Properties.HtmlImages = Me.ImageCollection
        Me.ChkFilterPending.Properties.ImageOptions.ImageIndexChecked = 1
        Me.ChkFilterPending.Properties.ImageOptions.ImageIndexGrayed = 1
        Me.ChkFilterPending.Properties.ImageOptions.ImageIndexUnchecked = 1
        Me.ChkFilterPending.Properties.ImageOptions.Images = Me.ImageCollection
        Me.ChkFilterPending.Size = New System.Drawing.Size(16, 18)
        Me.ChkFilterPending.TabIndex = 2
        '
        'lblChkFilterForceMatch
        '
        Me.lblChkFilterForceMatch.Appearance.ImageIndex = 3
        Me.lblChkFilterForceMatch.Appearance.ImageList = Me.ImageCollection
        Me.lblChkFilterForceMatch.Appearance.Options.UseImageIndex = True
        Me.lblChkFilterForceMatch.Appearance.Options.UseImageList = True
        Me.lblChkFilterForceMatch.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblChkFilterForceMatch.Location = New System.Drawing.Point(517, 30)
        Me.lblChkFilterForceMatch.Name = "lblChkFilterForceMatch"
        Me.lblChkFilterForceMatch.Size = New System.Drawing.Size(80, 20)
        Me.lblChkFilterForceMatch.TabIndex = 6
        Me.lblChkFilterForceMatch.Text = "Force Match"
        '
        'ChkFilterForceMatch
        '
        Me.ChkFilterForceMatch.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ChkFilterForceMatch.Location = New System.Drawing.Point(495, 30)
        Me.ChkFilterForceMatch.Name = "ChkFilterForceMatch"
        Me.ChkFilterForceMatch.Properties.Caption = ""
        Me.ChkFilterForceMatch.Properties.HtmlImages = Me.ImageCollection
        Me.ChkFilterForceMatch.Properties.ImageOptions.ImageIndexChecked = 1
        Me.ChkFilterForceMatch.Properties.ImageOptions.ImageIndexGrayed = 1
        Me.ChkFilterForceMatch.Properties.ImageOptions.ImageIndexUnchecked = 1
        Me.ChkFilterForceMatch.Properties.ImageOptions.Images = Me.ImageCollection
        Me.ChkFilterForceMatch.Size = New System.Drawing.Size(16, 18)
        Me.ChkFilterForceMatch.TabIndex = 4
        '
        'lblChkFilterToleranceMatch
        '
        Me.lblChkFilterToleranceMatch.Appearance.ImageIndex = 2
        Me.lblChkFilterToleranceMatch.Appearance.ImageList = Me.ImageCollection
        Me.lblChkFilterToleranceMatch.Appearance.Options.UseImageIndex = True
        Me.lblChkFilterToleranceMatch.Appearance.Options.UseImageList = True
        Me.lblChkFilterToleranceMatch.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblChkFilterToleranceMatch.Location = New System.Drawing.Point(343, 30)
        Me.lblChkFilterToleranceMatch.Name = "lblChkFilterToleranceMatch"
        Me.lblChkFilterToleranceMatch.Size = New System.Drawing.Size(100, 20)
        Me.lblChkFilterToleranceMatch.TabIndex = 4
        Me.lblChkFilterToleranceMatch.Text = "Tolerance Match"
        '
        'ChkFilterToleranceMatch
        '
        Me.ChkFilterToleranceMatch.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ChkFilterToleranceMatch.Location = New System.Drawing.Point(321, 30)
        Me.ChkFilterToleranceMatch.Name = "ChkFilterToleranceMatch"
        Me.ChkFilterToleranceMatch.Properties.Caption = ""
        Me.ChkFilterToleranceMatch.Properties.HtmlImages = Me.ImageCollection
        Me.ChkFilterToleranceMatch.Properties.ImageOptions.ImageIndexChecked = 1
        Me.ChkFilterToleranceMatch.Properties.ImageOptions.ImageIndexGrayed = 1
        Me.ChkFilterToleranceMatch.Properties.ImageOptions.ImageIndexUnchecked = 1
        Me.ChkFilterToleranceMatch.Properties.ImageOptions.Images = Me.ImageCollection
        Me.ChkFilterToleranceMatch.Size = New System.Drawing.Size(16, 18)
        Me.ChkFilterToleranceMatch.TabIndex = 3
        '
        'lblChkFilterMatch
        '
        Me.lblChkFilterMatch.Appearance.ImageIndex = 1
        Me.lblChkFilterMatch.Appearance.ImageList = Me.ImageCollection
        Me.lblChkFilterMatch.Appearance.Options.UseImageIndex = True
        Me.lblChkFilterMatch.Appearance.Options.UseImageList = True
        Me.lblChkFilterMatch.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblChkFilterMatch.Location = New System.Drawing.Point(58, 30)
        Me.lblChkFilterMatch.Name = "lblChkFilterMatch"
        Me.lblChkFilterMatch.Size = New System.Drawing.Size(62, 20)
        Me.lblChkFilterMatch.TabIndex = 2
        Me.lblChkFilterMatch.Text = "Matched"
        '
        'ChkFilterMatch
        '
        Me.ChkFilterMatch.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ChkFilterMatch.Location = New System.Drawing.Point(36, 30)
        Me.ChkFilterMatch.Name = "ChkFilterMatch"
        Me.ChkFilterMatch.Properties.Caption = ""
        Me.ChkFilterMatch.Properties.HtmlImages = Me.ImageCollection
        Me.ChkFilterMatch.Properties.ImageOptions.ImageIndexChecked = 1
        Me.ChkFilterMatch.Properties.ImageOptions.ImageIndexGrayed = 1
        Me.ChkFilterMatch.Properties.ImageOptions.ImageIndexUnchecked = 1
        Me.ChkFilterMatch.Properties.ImageOptions.Images = Me.ImageCollection
        Me.ChkFilterMatch.Size = New System.Drawing.Size(16, 18)
        Me.ChkFilterMatch.TabIndex = 1
        '
        'XtraTabPageMatched
        '
        Me.XtraTabPageMatched.Controls.Add(Me.GridMatchedTrade)
        Me.XtraTabPageMatched.Name = "XtraTabPageMatched"
        Me.XtraTabPageMatched.Size = New System.Drawing.Size(928, 577)
        Me.XtraTabPageMatched.Text = "XtraTabPageMatched"
        '
        'GridMatchedTrade
        '
        Me.GridMatchedTrade.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridMatchedTrade.Location = New System.Drawing.Point(0, 0)
        Me.GridMatchedTrade.MainView = Me.GridViewMatchedTrade
        Me.GridMatchedTrade.Name = "GridMatchedTrade"
        Me.GridMatchedTrade.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox1})
        Me.GridMatchedTrade.Size = New System.Drawing.Size(928, 577)
        Me.GridMatchedTrade.TabIndex = 5
        Me.GridMatchedTrade.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewMatchedTrade})
        '
        'GridViewMatchedTrade
        '
        Me.GridViewMatchedTrade.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColMatchedMS, Me.gvColMatchedBrokerBIC, Me.gvColMatchedTrnCode, Me.gvColMatchedStockCode, Me.gvColMatchedDealPrice, Me.gvColMatchedFundCode, Me.gvColMatchedQty, Me.gvColMatchedGP, Me.gvColMatchedNP, Me.gvColMatchedBF, Me.gvColMatchedCF, Me.gvColMatchedSD, Me.gvColMatchedGST, Me.gvColMatchedAI, Me.gvColMatchedOF, Me.gvColMatchedClientBIC, Me.gvColMatchedCurrency, Me.gvColMatchedBlockQty, Me.gvColmatchedBlockGP})
        GridFormatRule37.Column = Me.gvColMatchedMS
        GridFormatRule37.ColumnApplyTo = Me.gvColMatchedMS
        GridFormatRule37.Name = "MatchStatus_M"
        FormatConditionRuleValue37.Appearance.BackColor = System.Drawing.Color.LightGreen
        FormatConditionRuleValue37.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue37.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue37.Value1 = "M"
        FormatConditionRuleValue37.Value2 = ""
        GridFormatRule37.Rule = FormatConditionRuleValue37
        GridFormatRule38.Column = Me.gvColMatchedMS
        GridFormatRule38.ColumnApplyTo = Me.gvColMatchedMS
        GridFormatRule38.Name = "MatchStatus_FM"
        FormatConditionRuleValue38.Appearance.BackColor = System.Drawing.Color.LightGreen
        FormatConditionRuleValue38.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue38.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue38.Value1 = "FM"
        GridFormatRule38.Rule = FormatConditionRuleValue38
        GridFormatRule39.Column = Me.gvColMatchedMS
        GridFormatRule39.ColumnApplyTo = Me.gvColMatchedMS
        GridFormatRule39.Name = "MatchStatus_TM"
        FormatConditionRuleValue39.Appearance.BackColor = System.Drawing.Color.Moccasin
        FormatConditionRuleValue39.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue39.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue39.Value1 = "TM"
        GridFormatRule39.Rule = FormatConditionRuleValue39
        GridFormatRule40.Column = Me.gvColMatchedMS
        GridFormatRule40.ColumnApplyTo = Me.gvColMatchedMS
        GridFormatRule40.Name = "MatchStatus_NM"
        FormatConditionRuleValue40.Appearance.BackColor = System.Drawing.Color.LightCoral
        FormatConditionRuleValue40.Appearance.ForeColor = System.Drawing.Color.Black
        FormatConditionRuleValue40.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue40.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue40.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue40.Value1 = "NM"
        GridFormatRule40.Rule = FormatConditionRuleValue40
        GridFormatRule41.Column = Me.gvColMatchedStockCode
        GridFormatRule41.ColumnApplyTo = Me.gvColMatchedStockCode
        GridFormatRule41.Name = "StockCode_NA"
        FormatConditionRuleValue41.Appearance.BackColor = System.Drawing.Color.LightCoral
        FormatConditionRuleValue41.Appearance.ForeColor = System.Drawing.Color.White
        FormatConditionRuleValue41.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue41.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue41.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue41.Value1 = "N/A"
        GridFormatRule41.Rule = FormatConditionRuleValue41
        GridFormatRule42.Column = Me.gvColMatchedFundCode
        GridFormatRule42.ColumnApplyTo = Me.gvColMatchedFundCode
        GridFormatRule42.Name = "FundCode_NA"
        FormatConditionRuleValue42.Appearance.BackColor = System.Drawing.Color.LightCoral
        FormatConditionRuleValue42.Appearance.ForeColor = System.Drawing.Color.White
        FormatConditionRuleValue42.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue42.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue42.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue42.Value1 = "N/A"
        GridFormatRule42.Rule = FormatConditionRuleValue42
        GridFormatRule43.Column = Me.gvColMatchedMS
        GridFormatRule43.ColumnApplyTo = Me.gvColMatchedQty
        GridFormatRule43.Name = "QTY_TM"
        FormatConditionRuleValue43.Appearance.BackColor = System.Drawing.Color.Moccasin
        FormatConditionRuleValue43.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue43.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue43.Value1 = "TM"
        GridFormatRule43.Rule = FormatConditionRuleValue43
        GridFormatRule44.Column = Me.gvColMatchedMS
        GridFormatRule44.ColumnApplyTo = Me.gvColMatchedNP
        GridFormatRule44.Name = "NP_TM"
        FormatConditionRuleValue44.Appearance.BackColor = System.Drawing.Color.Moccasin
        FormatConditionRuleValue44.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue44.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue44.Value1 = "TM"
        GridFormatRule44.Rule = FormatConditionRuleValue44
        GridFormatRule45.Column = Me.gvColMatchedMS
        GridFormatRule45.ColumnApplyTo = Me.gvColMatchedBF
        GridFormatRule45.Name = "BF_TM"
        FormatConditionRuleValue45.Appearance.BackColor = System.Drawing.Color.Moccasin
        FormatConditionRuleValue45.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue45.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue45.Value1 = "TM"
        GridFormatRule45.Rule = FormatConditionRuleValue45
        GridFormatRule46.Column = Me.gvColMatchedMS
        GridFormatRule46.ColumnApplyTo = Me.gvColMatchedCF
        GridFormatRule46.Name = "CF_TM"
        FormatConditionRuleValue46.Appearance.BackColor = System.Drawing.Color.Moccasin
        FormatConditionRuleValue46.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue46.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue46.Value1 = "TM"
        GridFormatRule46.Rule = FormatConditionRuleValue46
        GridFormatRule47.Column = Me.gvColMatchedMS
        GridFormatRule47.ColumnApplyTo = Me.gvColMatchedSD
        GridFormatRule47.Name = "SD_TM"
        FormatConditionRuleValue47.Appearance.BackColor = System.Drawing.Color.Moccasin
        FormatConditionRuleValue47.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue47.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue47.Value1 = "TM"
        GridFormatRule47.Rule = FormatConditionRuleValue47
        GridFormatRule48.Column = Me.gvColMatchedMS
        GridFormatRule48.ColumnApplyTo = Me.gvColMatchedGST
        GridFormatRule48.Name = "GST_TM"
        FormatConditionRuleValue48.Appearance.BackColor = System.Drawing.Color.Moccasin
        FormatConditionRuleValue48.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue48.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue48.Value1 = "TM"
        GridFormatRule48.Rule = FormatConditionRuleValue48
        GridFormatRule49.Column = Me.gvColMatchedMS
        GridFormatRule49.ColumnApplyTo = Me.gvColMatchedAI
        GridFormatRule49.Name = "AI_TM"
        FormatConditionRuleValue49.Appearance.BackColor = System.Drawing.Color.Moccasin
        FormatConditionRuleValue49.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue49.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue49.Value1 = "TM"
        GridFormatRule49.Rule = FormatConditionRuleValue49
        GridFormatRule50.Column = Me.gvColMatchedMS
        GridFormatRule50.ColumnApplyTo = Me.gvColMatchedQty
        GridFormatRule50.Name = "QTY_NM"
        FormatConditionRuleValue50.Appearance.BackColor = System.Drawing.Color.LightCoral
        FormatConditionRuleValue50.Appearance.ForeColor = System.Drawing.Color.Black
        FormatConditionRuleValue50.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue50.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue50.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue50.Value1 = "NM"
        GridFormatRule50.Rule = FormatConditionRuleValue50
        GridFormatRule51.Column = Me.gvColMatchedMS
        GridFormatRule51.ColumnApplyTo = Me.gvColMatchedGP
        GridFormatRule51.Name = "GP_NM"
        FormatConditionRuleValue51.Appearance.BackColor = System.Drawing.Color.LightCoral
        FormatConditionRuleValue51.Appearance.ForeColor = System.Drawing.Color.Black
        FormatConditionRuleValue51.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue51.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue51.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue51.Value1 = "NM"
        GridFormatRule51.Rule = FormatConditionRuleValue51
        GridFormatRule52.Column = Me.gvColMatchedMS
        GridFormatRule52.ColumnApplyTo = Me.gvColMatchedNP
        GridFormatRule52.Name = "NP_NM"
        FormatConditionRuleValue52.Appearance.BackColor = System.Drawing.Color.LightCoral
        FormatConditionRuleValue52.Appearance.ForeColor = System.Drawing.Color.Black
        FormatConditionRuleValue52.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue52.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue52.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue52.Value1 = "NM"
        GridFormatRule52.Rule = FormatConditionRuleValue52
        GridFormatRule53.Column = Me.gvColMatchedMS
        GridFormatRule53.ColumnApplyTo = Me.gvColMatchedBF
        GridFormatRule53.Name = "BF_NM"
        FormatConditionRuleValue53.Appearance.BackColor = System.Drawing.Color.LightCoral
        FormatConditionRuleValue53.Appearance.ForeColor = System.Drawing.Color.Black
        FormatConditionRuleValue53.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue53.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue53.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue53.Value1 = "NM"
        GridFormatRule53.Rule = FormatConditionRuleValue53
        GridFormatRule54.Column = Me.gvColMatchedMS
        GridFormatRule54.ColumnApplyTo = Me.gvColMatchedCF
        GridFormatRule54.Name = "CF_NM"
        FormatConditionRuleValue54.Appearance.BackColor = System.Drawing.Color.LightCoral
        FormatConditionRuleValue54.Appearance.ForeColor = System.Drawing.Color.Black
        FormatConditionRuleValue54.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue54.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue54.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue54.Value1 = "NM"
        GridFormatRule54.Rule = FormatConditionRuleValue54
        GridFormatRule55.Column = Me.gvColMatchedMS
        GridFormatRule55.ColumnApplyTo = Me.gvColMatchedSD
        GridFormatRule55.Name = "SD_NM"
        FormatConditionRuleValue55.Appearance.BackColor = System.Drawing.Color.LightCoral
        FormatConditionRuleValue55.Appearance.ForeColor = System.Drawing.Color.Black
        FormatConditionRuleValue55.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue55.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue55.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue55.Value1 = "NM"
        GridFormatRule55.Rule = FormatConditionRuleValue55
        GridFormatRule56.Column = Me.gvColMatchedMS
        GridFormatRule56.ColumnApplyTo = Me.gvColMatchedGST
        GridFormatRule56.Name = "GST_NM"
        FormatConditionRuleValue56.Appearance.BackColor = System.Drawing.Color.LightCoral
        FormatConditionRuleValue56.Appearance.ForeColor = System.Drawing.Color.Black
        FormatConditionRuleValue56.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue56.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue56.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue56.Value1 = "NM"
        GridFormatRule56.Rule = FormatConditionRuleValue56
        GridFormatRule57.Column = Me.gvColMatchedMS
        GridFormatRule57.ColumnApplyTo = Me.gvColMatchedAI
        GridFormatRule57.Name = "AI_NM"
        FormatConditionRuleValue57.Appearance.BackColor = System.Drawing.Color.LightCoral
        FormatConditionRuleValue57.Appearance.ForeColor = System.Drawing.Color.Black
        FormatConditionRuleValue57.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue57.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue57.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue57.Value1 = "NM"
        GridFormatRule57.Rule = FormatConditionRuleValue57
        GridFormatRule58.Column = Me.gvColMatchedMS
        GridFormatRule58.ColumnApplyTo = Me.gvColMatchedQty
        GridFormatRule58.Name = "QTY_M"
        FormatConditionRuleValue58.Appearance.BackColor = System.Drawing.Color.LightGreen
        FormatConditionRuleValue58.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue58.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue58.Value1 = "M"
        GridFormatRule58.Rule = FormatConditionRuleValue58
        GridFormatRule59.Column = Me.gvColMatchedMS
        GridFormatRule59.ColumnApplyTo = Me.gvColMatchedGP
        GridFormatRule59.Name = "GP_M"
        FormatConditionRuleValue59.Appearance.BackColor = System.Drawing.Color.LightGreen
        FormatConditionRuleValue59.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue59.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue59.Value1 = "M"
        GridFormatRule59.Rule = FormatConditionRuleValue59
        GridFormatRule60.Column = Me.gvColMatchedMS
        GridFormatRule60.ColumnApplyTo = Me.gvColMatchedNP
        GridFormatRule60.Name = "NP_M"
        FormatConditionRuleValue60.Appearance.BackColor = System.Drawing.Color.LightGreen
        FormatConditionRuleValue60.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue60.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue60.Value1 = "M"
        GridFormatRule60.Rule = FormatConditionRuleValue60
        GridFormatRule61.Column = Me.gvColMatchedMS
        GridFormatRule61.ColumnApplyTo = Me.gvColMatchedBF
        GridFormatRule61.Name = "BF_M"
        FormatConditionRuleValue61.Appearance.BackColor = System.Drawing.Color.LightGreen
        FormatConditionRuleValue61.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue61.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue61.Value1 = "M"
        GridFormatRule61.Rule = FormatConditionRuleValue61
        GridFormatRule62.Column = Me.gvColMatchedMS
        GridFormatRule62.ColumnApplyTo = Me.gvColMatchedCF
        GridFormatRule62.Name = "CF_M"
        FormatConditionRuleValue62.Appearance.BackColor = System.Drawing.Color.LightGreen
        FormatConditionRuleValue62.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue62.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue62.Value1 = "M"
        GridFormatRule62.Rule = FormatConditionRuleValue62
        GridFormatRule63.Column = Me.gvColMatchedMS
        GridFormatRule63.ColumnApplyTo = Me.gvColMatchedSD
        GridFormatRule63.Name = "SD_M"
        FormatConditionRuleValue63.Appearance.BackColor = System.Drawing.Color.LightGreen
        FormatConditionRuleValue63.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue63.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue63.Value1 = "M"
        GridFormatRule63.Rule = FormatConditionRuleValue63
        GridFormatRule64.Column = Me.gvColMatchedMS
        GridFormatRule64.ColumnApplyTo = Me.gvColMatchedGST
        GridFormatRule64.Name = "GST_M"
        FormatConditionRuleValue64.Appearance.BackColor = System.Drawing.Color.LightGreen
        FormatConditionRuleValue64.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue64.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue64.Value1 = "M"
        GridFormatRule64.Rule = FormatConditionRuleValue64
        GridFormatRule65.Column = Me.gvColMatchedMS
        GridFormatRule65.ColumnApplyTo = Me.gvColMatchedAI
        GridFormatRule65.Name = "AT_M"
        FormatConditionRuleValue65.Appearance.BackColor = System.Drawing.Color.LightGreen
        FormatConditionRuleValue65.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue65.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue65.Value1 = "M"
        GridFormatRule65.Rule = FormatConditionRuleValue65
        Me.GridViewMatchedTrade.FormatRules.Add(GridFormatRule37)
        Me.GridViewMatchedTrade.FormatRules.Add(GridFormatRule38)
        Me.GridViewMatchedTrade.FormatRules.Add(GridFormatRule39)
        Me.GridViewMatchedTrade.FormatRules.Add(GridFormatRule40)
        Me.GridViewMatchedTrade.FormatRules.Add(GridFormatRule41)
        Me.GridViewMatchedTrade.FormatRules.Add(GridFormatRule42)
        Me.GridViewMatchedTrade.FormatRules.Add(GridFormatRule43)
        Me.GridViewMatchedTrade.FormatRules.Add(GridFormatRule44)
        Me.GridViewMatchedTrade.FormatRules.Add(GridFormatRule45)
        Me.GridViewMatchedTrade.FormatRules.Add(GridFormatRule46)
        Me.GridViewMatchedTrade.FormatRules.Add(GridFormatRule47)
        Me.GridViewMatchedTrade.FormatRules.Add(GridFormatRule48)
        Me.GridViewMatchedTrade.FormatRules.Add(GridFormatRule49)
        Me.GridViewMatchedTrade.FormatRules.Add(GridFormatRule50)
        Me.GridViewMatchedTrade.FormatRules.Add(GridFormatRule51)
        Me.GridViewMatchedTrade.FormatRules.Add(GridFormatRule52)
        Me.GridViewMatchedTrade.FormatRules.Add(GridFormatRule53)
        Me.GridViewMatchedTrade.FormatRules.Add(GridFormatRule54)
        Me.GridViewMatchedTrade.FormatRules.Add(GridFormatRule55)
        Me.GridViewMatchedTrade.FormatRules.Add(GridFormatRule56)
        Me.GridViewMatchedTrade.FormatRules.Add(GridFormatRule57)
        Me.GridViewMatchedTrade.FormatRules.Add(GridFormatRule58)
        Me.GridViewMatchedTrade.FormatRules.Add(GridFormatRule59)
        Me.GridViewMatchedTrade.FormatRules.Add(GridFormatRule60)
        Me.GridViewMatchedTrade.FormatRules.Add(GridFormatRule61)
        Me.GridViewMatchedTrade.FormatRules.Add(GridFormatRule62)
        Me.GridViewMatchedTrade.FormatRules.Add(GridFormatRule63)
        Me.GridViewMatchedTrade.FormatRules.Add(GridFormatRule64)
        Me.GridViewMatchedTrade.FormatRules.Add(GridFormatRule65)
        Me.GridViewMatchedTrade.GridControl = Me.GridMatchedTrade
        Me.GridViewMatchedTrade.GroupCount = 1
        Me.GridViewMatchedTrade.Name = "GridViewMatchedTrade"
        Me.GridViewMatchedTrade.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridViewMatchedTrade.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewMatchedTrade.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.GridViewMatchedTrade.OptionsView.ColumnAutoWidth = False
        Me.GridViewMatchedTrade.OptionsView.ShowGroupedColumns = True
        Me.GridViewMatchedTrade.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gvColMatchedBrokerBIC, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'gvColMatchedBrokerBIC
        '
        Me.gvColMatchedBrokerBIC.FieldName = "BrokerBIC"
        Me.gvColMatchedBrokerBIC.Name = "gvColMatchedBrokerBIC"
        Me.gvColMatchedBrokerBIC.OptionsColumn.AllowEdit = False
        Me.gvColMatchedBrokerBIC.Visible = True
        Me.gvColMatchedBrokerBIC.VisibleIndex = 1
        '
        'gvColMatchedTrnCode
        '
        Me.gvColMatchedTrnCode.Caption = "gvColMatchedTrnCode"
        Me.gvColMatchedTrnCode.FieldName = "qTrnCode"
        Me.gvColMatchedTrnCode.Name = "gvColMatchedTrnCode"
        Me.gvColMatchedTrnCode.OptionsColumn.AllowEdit = False
        Me.gvColMatchedTrnCode.Visible = True
        Me.gvColMatchedTrnCode.VisibleIndex = 2
        '
        'gvColMatchedDealPrice
        '
        Me.gvColMatchedDealPrice.Caption = "gvColMatchedDealPrice"
        Me.gvColMatchedDealPrice.DisplayFormat.FormatString = "n6"
        Me.gvColMatchedDealPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColMatchedDealPrice.FieldName = "DealPrice"
        Me.gvColMatchedDealPrice.Name = "gvColMatchedDealPrice"
        Me.gvColMatchedDealPrice.OptionsColumn.AllowEdit = False
        Me.gvColMatchedDealPrice.Visible = True
        Me.gvColMatchedDealPrice.VisibleIndex = 4
        '
        'gvColMatchedQty
        '
        Me.gvColMatchedQty.Caption = "gvColMatchedQty"
        Me.gvColMatchedQty.DisplayFormat.FormatString = "{0:n}"
        Me.gvColMatchedQty.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColMatchedQty.FieldName = "AllocationQuantity"
        Me.gvColMatchedQty.Name = "gvColMatchedQty"
        Me.gvColMatchedQty.OptionsColumn.AllowEdit = False
        Me.gvColMatchedQty.Visible = True
        Me.gvColMatchedQty.VisibleIndex = 6
        '
        'gvColMatchedGP
        '
        Me.gvColMatchedGP.Caption = "gvColMatchedGP"
        Me.gvColMatchedGP.DisplayFormat.FormatString = "{0:n}"
        Me.gvColMatchedGP.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColMatchedGP.FieldName = "AllocationGrossProceed"
        Me.gvColMatchedGP.Name = "gvColMatchedGP"
        Me.gvColMatchedGP.OptionsColumn.AllowEdit = False
        Me.gvColMatchedGP.Visible = True
        Me.gvColMatchedGP.VisibleIndex = 7
        '
        'gvColMatchedNP
        '
        Me.gvColMatchedNP.Caption = "gvColMatchedNP"
        Me.gvColMatchedNP.DisplayFormat.FormatString = "{0:n}"
        Me.gvColMatchedNP.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColMatchedNP.FieldName = "AllocationNetProceed"
        Me.gvColMatchedNP.Name = "gvColMatchedNP"
        Me.gvColMatchedNP.OptionsColumn.AllowEdit = False
        Me.gvColMatchedNP.Visible = True
        Me.gvColMatchedNP.VisibleIndex = 8
        '
        'gvColMatchedBF
        '
        Me.gvColMatchedBF.Caption = "gvColMatchedBF"
        Me.gvColMatchedBF.DisplayFormat.FormatString = "{0:n}"
        Me.gvColMatchedBF.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColMatchedBF.FieldName = "AllocationCommission"
        Me.gvColMatchedBF.Name = "gvColMatchedBF"
        Me.gvColMatchedBF.OptionsColumn.AllowEdit = False
        Me.gvColMatchedBF.Visible = True
        Me.gvColMatchedBF.VisibleIndex = 9
        '
        'gvColMatchedCF
        '
        Me.gvColMatchedCF.Caption = "gvColMatchedCF"
        Me.gvColMatchedCF.DisplayFormat.FormatString = "{0:n}"
        Me.gvColMatchedCF.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColMatchedCF.FieldName = "ClearingFee"
        Me.gvColMatchedCF.Name = "gvColMatchedCF"
        Me.gvColMatchedCF.OptionsColumn.AllowEdit = False
        Me.gvColMatchedCF.Visible = True
        Me.gvColMatchedCF.VisibleIndex = 10
        '
        'gvColMatchedSD
        '
        Me.gvColMatchedSD.Caption = "gvColMatchedSD"
        Me.gvColMatchedSD.DisplayFormat.FormatString = "{0:n}"
        Me.gvColMatchedSD.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColMatchedSD.FieldName = "StampDuty"
        Me.gvColMatchedSD.Name = "gvColMatchedSD"
        Me.gvColMatchedSD.OptionsColumn.AllowEdit = False
        Me.gvColMatchedSD.Visible = True
        Me.gvColMatchedSD.VisibleIndex = 11
        '
        'gvColMatchedGST
        '
        Me.gvColMatchedGST.Caption = "gvColMatchedGST"
        Me.gvColMatchedGST.DisplayFormat.FormatString = "{0:n}"
        Me.gvColMatchedGST.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColMatchedGST.FieldName = "GST"
        Me.gvColMatchedGST.Name = "gvColMatchedGST"
        Me.gvColMatchedGST.OptionsColumn.AllowEdit = False
        Me.gvColMatchedGST.Visible = True
        Me.gvColMatchedGST.VisibleIndex = 12
        '
        'gvColMatchedAI
        '
        Me.gvColMatchedAI.Caption = "gvColMatchedAI"
        Me.gvColMatchedAI.DisplayFormat.FormatString = "{0:n}"
        Me.gvColMatchedAI.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColMatchedAI.FieldName = "AccInt"
        Me.gvColMatchedAI.Name = "gvColMatchedAI"
        Me.gvColMatchedAI.OptionsColumn.AllowEdit = False
        Me.gvColMatchedAI.Visible = True
        Me.gvColMatchedAI.VisibleIndex = 13
        '
        'gvColMatchedOF
        '
        Me.gvColMatchedOF.Caption = "gvColMatchedOF"
        Me.gvColMatchedOF.DisplayFormat.FormatString = "{0:n}"
        Me.gvColMatchedOF.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColMatchedOF.FieldName = "OtherFee"
        Me.gvColMatchedOF.Name = "gvColMatchedOF"
        Me.gvColMatchedOF.Visible = True
        Me.gvColMatchedOF.VisibleIndex = 14
        '
        'gvColMatchedClientBIC
        '
        Me.gvColMatchedClientBIC.Caption = "gvColMatchedClientBIC"
        Me.gvColMatchedClientBIC.FieldName = "ClientBIC"
        Me.gvColMatchedClientBIC.Name = "gvColMatchedClientBIC"
        Me.gvColMatchedClientBIC.OptionsColumn.AllowEdit = False
        Me.gvColMatchedClientBIC.Visible = True
        Me.gvColMatchedClientBIC.VisibleIndex = 15
        '
        'gvColMatchedCurrency
        '
        Me.gvColMatchedCurrency.Caption = "gvColMatchedCurrency"
        Me.gvColMatchedCurrency.FieldName = "SettCurrency"
        Me.gvColMatchedCurrency.Name = "gvColMatchedCurrency"
        Me.gvColMatchedCurrency.OptionsColumn.AllowEdit = False
        Me.gvColMatchedCurrency.Visible = True
        Me.gvColMatchedCurrency.VisibleIndex = 16
        '
        'gvColMatchedBlockQty
        '
        Me.gvColMatchedBlockQty.Caption = "gvColMatchedBlockQty"
        Me.gvColMatchedBlockQty.DisplayFormat.FormatString = "{0:n}"
        Me.gvColMatchedBlockQty.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColMatchedBlockQty.FieldName = "Block_Quantity"
        Me.gvColMatchedBlockQty.Name = "gvColMatchedBlockQty"
        Me.gvColMatchedBlockQty.OptionsColumn.AllowEdit = False
        Me.gvColMatchedBlockQty.Visible = True
        Me.gvColMatchedBlockQty.VisibleIndex = 17
        '
        'gvColmatchedBlockGP
        '
        Me.gvColmatchedBlockGP.Caption = "gvColmatchedBlockGP"
        Me.gvColmatchedBlockGP.DisplayFormat.FormatString = "{0:n}"
        Me.gvColmatchedBlockGP.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColmatchedBlockGP.FieldName = "Block_GrossProceed"
        Me.gvColmatchedBlockGP.Name = "gvColmatchedBlockGP"
        Me.gvColmatchedBlockGP.OptionsColumn.AllowEdit = False
        Me.gvColmatchedBlockGP.Visible = True
        Me.gvColmatchedBlockGP.VisibleIndex = 18
        '
        'UCRPTradeMatchingList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.XtraTabTransaction)
        Me.Controls.Add(Me.PnLeft)
        Me.Name = "UCRPTradeMatchingList"
        Me.Size = New System.Drawing.Size(1280, 600)
        CType(Me.ImageCmbMatch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnLeft, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnLeft.ResumeLayout(False)
        CType(Me.GridBroker, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewBroker, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemBtnAction, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpOption, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpOption.ResumeLayout(False)
        Me.GrpOption.PerformLayout()
        CType(Me.CmbLocalForeign.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtTradeDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabTransaction, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabTransaction.ResumeLayout(False)
        Me.XtraTabPageMatch.ResumeLayout(False)
        Me.XtraTabPageMatch.PerformLayout()
        CType(Me.GridMatch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewMatch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnButton, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnButton.ResumeLayout(False)
        CType(Me.PnFilterMatch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnFilterMatch.ResumeLayout(False)
        CType(Me.GrpFilterByMatchStatus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpFilterByMatchStatus.ResumeLayout(False)
        Me.GrpFilterByMatchStatus.PerformLayout()
        CType(Me.ChkFilterNotMatch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkFilterPending.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkFilterForceMatch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkFilterToleranceMatch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkFilterMatch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPageMatched.ResumeLayout(False)
        CType(Me.GridMatchedTrade, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewMatchedTrade, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
