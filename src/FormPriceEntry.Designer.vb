<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormPriceEntry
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
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormPriceEntry))
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule6 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule7 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule8 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule9 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.grpNewPrice = New DevExpress.XtraEditors.GroupControl()
        Me.txtValCode = New DevExpress.XtraEditors.TextEdit()
        Me.BtnOverride = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.calYTM = New DevExpress.XtraEditors.CalcEdit()
        Me.dtpMaturityDate = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.btnAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.calPrice = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbSource = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.dtpPriceDate = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.CmbStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.gcPrice = New DevExpress.XtraGrid.GridControl()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColPriceDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColSource = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCalcEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.gvColYTM = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColDelete = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemButtonEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.dvpAdd = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.dvpAdd2 = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.grpNewPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpNewPrice.SuspendLayout()
        CType(Me.txtValCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BtnOverride.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calYTM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpMaturityDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpMaturityDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSource.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpPriceDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpPriceDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.gcPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpAdd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpAdd2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpNewPrice
        '
        Me.grpNewPrice.Controls.Add(Me.txtValCode)
        Me.grpNewPrice.Controls.Add(Me.BtnOverride)
        Me.grpNewPrice.Controls.Add(Me.LabelControl6)
        Me.grpNewPrice.Controls.Add(Me.calYTM)
        Me.grpNewPrice.Controls.Add(Me.dtpMaturityDate)
        Me.grpNewPrice.Controls.Add(Me.LabelControl5)
        Me.grpNewPrice.Controls.Add(Me.btnAdd)
        Me.grpNewPrice.Controls.Add(Me.LabelControl4)
        Me.grpNewPrice.Controls.Add(Me.calPrice)
        Me.grpNewPrice.Controls.Add(Me.LabelControl3)
        Me.grpNewPrice.Controls.Add(Me.cmbSource)
        Me.grpNewPrice.Controls.Add(Me.dtpPriceDate)
        Me.grpNewPrice.Controls.Add(Me.LabelControl1)
        Me.grpNewPrice.Controls.Add(Me.LabelControl2)
        Me.grpNewPrice.Controls.Add(Me.CmbStockCode)
        Me.grpNewPrice.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpNewPrice.Location = New System.Drawing.Point(0, 62)
        Me.grpNewPrice.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grpNewPrice.Name = "grpNewPrice"
        Me.grpNewPrice.Size = New System.Drawing.Size(635, 229)
        Me.grpNewPrice.TabIndex = 50
        Me.grpNewPrice.Text = "lStock Code and Price Details"
        '
        'txtValCode
        '
        Me.txtValCode.Location = New System.Drawing.Point(465, 68)
        Me.txtValCode.Name = "txtValCode"
        Me.txtValCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtValCode.Properties.Appearance.Options.UseBackColor = True
        Me.txtValCode.Size = New System.Drawing.Size(142, 22)
        Me.txtValCode.TabIndex = 38
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpAdd2.SetValidationRule(Me.txtValCode, ConditionValidationRule1)
        '
        'BtnOverride
        '
        Me.BtnOverride.Location = New System.Drawing.Point(381, 68)
        Me.BtnOverride.Name = "BtnOverride"
        Me.BtnOverride.Properties.Caption = "Override"
        Me.BtnOverride.Size = New System.Drawing.Size(94, 21)
        Me.BtnOverride.TabIndex = 37
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(54, 197)
        Me.LabelControl6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(33, 16)
        Me.LabelControl6.TabIndex = 36
        Me.LabelControl6.Text = "lYTM:"
        '
        'calYTM
        '
        Me.calYTM.Location = New System.Drawing.Point(173, 193)
        Me.calYTM.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.calYTM.Name = "calYTM"
        Me.calYTM.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calYTM.Properties.Appearance.Options.UseBackColor = True
        Me.calYTM.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calYTM.Size = New System.Drawing.Size(146, 22)
        ToolTipTitleItem1.Text = "Price"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "fPlease Key in Price."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.calYTM.SuperTip = SuperToolTip1
        Me.calYTM.TabIndex = 5
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpAdd.SetValidationRule(Me.calYTM, ConditionValidationRule2)
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpAdd2.SetValidationRule(Me.calYTM, ConditionValidationRule3)
        '
        'dtpMaturityDate
        '
        Me.dtpMaturityDate.EditValue = Nothing
        Me.dtpMaturityDate.Location = New System.Drawing.Point(173, 100)
        Me.dtpMaturityDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtpMaturityDate.Name = "dtpMaturityDate"
        Me.dtpMaturityDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpMaturityDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpMaturityDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpMaturityDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpMaturityDate.Size = New System.Drawing.Size(146, 22)
        ToolTipTitleItem2.Text = "Start Date"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Please Select a Start Date."
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.dtpMaturityDate.SuperTip = SuperToolTip2
        Me.dtpMaturityDate.TabIndex = 2
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(54, 103)
        Me.LabelControl5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(84, 16)
        Me.LabelControl5.TabIndex = 34
        Me.LabelControl5.Text = "lMaturity Date:"
        '
        'btnAdd
        '
        Me.btnAdd.ImageOptions.Image = CType(resources.GetObject("btnAdd.ImageOptions.Image"), System.Drawing.Image)
        Me.btnAdd.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnAdd.Location = New System.Drawing.Point(512, 153)
        Me.btnAdd.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(117, 69)
        ToolTipTitleItem3.Text = "Add"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "fClick To Add The Price into Grid."
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.btnAdd.SuperTip = SuperToolTip3
        Me.btnAdd.TabIndex = 6
        Me.btnAdd.Text = "l&Add"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(54, 167)
        Me.LabelControl4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(36, 16)
        Me.LabelControl4.TabIndex = 32
        Me.LabelControl4.Text = "lPrice:"
        '
        'calPrice
        '
        Me.calPrice.Location = New System.Drawing.Point(173, 164)
        Me.calPrice.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.calPrice.Name = "calPrice"
        Me.calPrice.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calPrice.Properties.Appearance.Options.UseBackColor = True
        Me.calPrice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calPrice.Size = New System.Drawing.Size(146, 22)
        ToolTipTitleItem4.Text = "Price"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "fPlease Key in Price."
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.calPrice.SuperTip = SuperToolTip4
        Me.calPrice.TabIndex = 4
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.dvpAdd.SetValidationRule(Me.calPrice, ConditionValidationRule4)
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.dvpAdd2.SetValidationRule(Me.calPrice, ConditionValidationRule5)
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(54, 135)
        Me.LabelControl3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(48, 16)
        Me.LabelControl3.TabIndex = 30
        Me.LabelControl3.Text = "lSource:"
        '
        'cmbSource
        '
        Me.cmbSource.Location = New System.Drawing.Point(173, 132)
        Me.cmbSource.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbSource.Name = "cmbSource"
        Me.cmbSource.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbSource.Properties.Appearance.Options.UseBackColor = True
        Me.cmbSource.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSource.Properties.Items.AddRange(New Object() {"1", "2", "3"})
        Me.cmbSource.Size = New System.Drawing.Size(117, 22)
        ToolTipTitleItem5.Text = "Source"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "fPlease Select Price Source."
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.cmbSource.SuperTip = SuperToolTip5
        Me.cmbSource.TabIndex = 3
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "This value is not valid"
        Me.dvpAdd2.SetValidationRule(Me.cmbSource, ConditionValidationRule6)
        ConditionValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule7.ErrorText = "This value is not valid"
        Me.dvpAdd.SetValidationRule(Me.cmbSource, ConditionValidationRule7)
        '
        'dtpPriceDate
        '
        Me.dtpPriceDate.EditValue = Nothing
        Me.dtpPriceDate.Location = New System.Drawing.Point(173, 36)
        Me.dtpPriceDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtpPriceDate.Name = "dtpPriceDate"
        Me.dtpPriceDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpPriceDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpPriceDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpPriceDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpPriceDate.Size = New System.Drawing.Size(146, 22)
        ToolTipTitleItem6.Text = "tPrice Date"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "tPlease Select a Price Date."
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.dtpPriceDate.SuperTip = SuperToolTip6
        Me.dtpPriceDate.TabIndex = 0
        ConditionValidationRule8.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule8.ErrorText = "This value is not valid"
        Me.dvpAdd.SetValidationRule(Me.dtpPriceDate, ConditionValidationRule8)
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(54, 39)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(66, 16)
        Me.LabelControl1.TabIndex = 29
        Me.LabelControl1.Text = "lStart Date:"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(54, 71)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(72, 16)
        Me.LabelControl2.TabIndex = 27
        Me.LabelControl2.Text = "lStock Code:"
        '
        'CmbStockCode
        '
        Me.CmbStockCode.Location = New System.Drawing.Point(173, 68)
        Me.CmbStockCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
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
        Me.CmbStockCode.Size = New System.Drawing.Size(204, 22)
        ToolTipTitleItem7.Text = "Stock Code"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "fOption-1. Key in Stock Code and Press Enter." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Option-2. Click the ... for Stock List."
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.CmbStockCode.SuperTip = SuperToolTip7
        Me.CmbStockCode.TabIndex = 1
        ConditionValidationRule9.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule9.ErrorText = "This value is not valid"
        Me.dvpAdd.SetValidationRule(Me.CmbStockCode, ConditionValidationRule9)
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.btnSave)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 523)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(635, 62)
        Me.PanelControl1.TabIndex = 51
        '
        'btnSave
        '
        Me.btnSave.ImageOptions.Image = CType(resources.GetObject("btnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSave.Location = New System.Drawing.Point(512, 6)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(117, 49)
        ToolTipTitleItem8.Text = "Save"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "fClick To Save New Price."
        SuperToolTip8.Items.Add(ToolTipTitleItem8)
        SuperToolTip8.Items.Add(ToolTipItem8)
        Me.btnSave.SuperTip = SuperToolTip8
        Me.btnSave.TabIndex = 8
        Me.btnSave.Text = "l&Save"
        '
        'gcPrice
        '
        Me.gcPrice.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcPrice.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcPrice.Location = New System.Drawing.Point(0, 291)
        Me.gcPrice.MainView = Me.GridView
        Me.gcPrice.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcPrice.Name = "gcPrice"
        Me.gcPrice.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit1, Me.RepositoryItemButtonEdit1})
        Me.gcPrice.Size = New System.Drawing.Size(635, 232)
        Me.gcPrice.TabIndex = 52
        Me.gcPrice.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridView
        '
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColPriceDate, Me.gvColStockCode, Me.gvColSource, Me.gvColPrice, Me.gvColYTM, Me.gvColDelete})
        Me.GridView.DetailHeight = 431
        Me.GridView.GridControl = Me.gcPrice
        Me.GridView.Name = "GridView"
        Me.GridView.OptionsView.ShowGroupPanel = False
        '
        'gvColPriceDate
        '
        Me.gvColPriceDate.Caption = "fPrice Date"
        Me.gvColPriceDate.FieldName = "PriceDate"
        Me.gvColPriceDate.MinWidth = 23
        Me.gvColPriceDate.Name = "gvColPriceDate"
        Me.gvColPriceDate.OptionsColumn.AllowEdit = False
        Me.gvColPriceDate.Visible = True
        Me.gvColPriceDate.VisibleIndex = 0
        Me.gvColPriceDate.Width = 90
        '
        'gvColStockCode
        '
        Me.gvColStockCode.Caption = "fStock Code"
        Me.gvColStockCode.FieldName = "qStockCode"
        Me.gvColStockCode.MinWidth = 23
        Me.gvColStockCode.Name = "gvColStockCode"
        Me.gvColStockCode.OptionsColumn.AllowEdit = False
        Me.gvColStockCode.Visible = True
        Me.gvColStockCode.VisibleIndex = 1
        Me.gvColStockCode.Width = 156
        '
        'gvColSource
        '
        Me.gvColSource.Caption = "fSource"
        Me.gvColSource.FieldName = "Source"
        Me.gvColSource.MinWidth = 23
        Me.gvColSource.Name = "gvColSource"
        Me.gvColSource.OptionsColumn.AllowEdit = False
        Me.gvColSource.Visible = True
        Me.gvColSource.VisibleIndex = 2
        Me.gvColSource.Width = 73
        '
        'gvColPrice
        '
        Me.gvColPrice.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvColPrice.AppearanceCell.Options.UseBackColor = True
        Me.gvColPrice.Caption = "fPrice"
        Me.gvColPrice.ColumnEdit = Me.RepositoryItemCalcEdit1
        Me.gvColPrice.FieldName = "Price"
        Me.gvColPrice.MinWidth = 23
        Me.gvColPrice.Name = "gvColPrice"
        Me.gvColPrice.Visible = True
        Me.gvColPrice.VisibleIndex = 4
        Me.gvColPrice.Width = 252
        '
        'RepositoryItemCalcEdit1
        '
        Me.RepositoryItemCalcEdit1.AutoHeight = False
        Me.RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        '
        'gvColYTM
        '
        Me.gvColYTM.Caption = "fYTM"
        Me.gvColYTM.FieldName = "YTM"
        Me.gvColYTM.MinWidth = 23
        Me.gvColYTM.Name = "gvColYTM"
        Me.gvColYTM.Visible = True
        Me.gvColYTM.VisibleIndex = 3
        Me.gvColYTM.Width = 87
        '
        'gvColDelete
        '
        Me.gvColDelete.ColumnEdit = Me.RepositoryItemButtonEdit1
        Me.gvColDelete.MinWidth = 23
        Me.gvColDelete.Name = "gvColDelete"
        Me.gvColDelete.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways
        Me.gvColDelete.Visible = True
        Me.gvColDelete.VisibleIndex = 5
        Me.gvColDelete.Width = 38
        '
        'RepositoryItemButtonEdit1
        '
        Me.RepositoryItemButtonEdit1.AutoHeight = False
        ButtonImageOptions1.EnableTransparency = False
        ButtonImageOptions1.Image = My.Resources.Resources.Fendaren_Delete_S
        ToolTipTitleItem9.Text = "Delete"
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = "Click To Delete Selected Record."
        SuperToolTip9.Items.Add(ToolTipTitleItem9)
        SuperToolTip9.Items.Add(ToolTipItem9)
        Me.RepositoryItemButtonEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", 20, True, True, True, ButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip9, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.RepositoryItemButtonEdit1.Name = "RepositoryItemButtonEdit1"
        '
        'dvpAdd
        '
        Me.dvpAdd.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(635, 62)
        Me.PnHeader.TabIndex = 63
        '
        'LblTitle
        '
        Me.LblTitle.Location = New System.Drawing.Point(87, 18)
        Me.LblTitle.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(41, 16)
        Me.LblTitle.TabIndex = 3
        Me.LblTitle.Text = "LblTitle"
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = My.Resources.Resources.PriceUpload
        Me.PicHeader.Location = New System.Drawing.Point(29, 6)
        Me.PicHeader.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Size = New System.Drawing.Size(47, 49)
        Me.PicHeader.TabIndex = 0
        '
        'FormPriceEntry
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(635, 585)
        Me.Controls.Add(Me.gcPrice)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.grpNewPrice)
        Me.Controls.Add(Me.PnHeader)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Icon = CType(resources.GetObject("FormPriceEntry.IconOptions.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.Name = "FormPriceEntry"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FormPriceEntry"
        CType(Me.grpNewPrice, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpNewPrice.ResumeLayout(False)
        Me.grpNewPrice.PerformLayout()
        CType(Me.txtValCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BtnOverride.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calYTM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpMaturityDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpMaturityDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSource.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpPriceDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpPriceDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.gcPrice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpAdd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpAdd2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents grpNewPrice As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbStockCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents calPrice As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbSource As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents dtpPriceDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gcPrice As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gvColPriceDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColSource As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents gvColDelete As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemButtonEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents dvpAdd As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents gvColYTM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents calYTM As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents dtpMaturityDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents txtValCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BtnOverride As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents dvpAdd2 As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
End Class
