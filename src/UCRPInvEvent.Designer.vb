<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCRPInvEvent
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
        Me.components = New System.ComponentModel.Container()
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UCRPInvEvent))
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.gcPrice = New DevExpress.XtraGrid.GridControl()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColMainID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColExDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColExpiryDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColEventName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColActCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColDesc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCalcEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.RepositoryItemButtonEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.RepositoryItemDateEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.RepositoryItemComboBoxActCode = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.grpNewPrice = New DevExpress.XtraEditors.GroupControl()
        Me.CmbExchange = New FendarenControls.FendarenLookUpEdit()
        Me.lblExchange = New DevExpress.XtraEditors.LabelControl()
        Me.txtEmail = New DevExpress.XtraEditors.TextEdit()
        Me.lblEmail = New System.Windows.Forms.Label()
        Me.txtTel = New DevExpress.XtraEditors.TextEdit()
        Me.lblTel = New System.Windows.Forms.Label()
        Me.txtContactPerson = New DevExpress.XtraEditors.TextEdit()
        Me.lblContactPerson = New System.Windows.Forms.Label()
        Me.CmbProductType = New FendarenControls.FendarenLookUpEdit()
        Me.lblPrdType = New DevExpress.XtraEditors.LabelControl()
        Me.txtEventGrpName = New DevExpress.XtraEditors.TextEdit()
        Me.lblEventGrpName = New DevExpress.XtraEditors.LabelControl()
        Me.CmbEventType = New FendarenControls.FendarenLookUpEdit()
        Me.lblEventType = New DevExpress.XtraEditors.LabelControl()
        Me.ChkNewEvt = New DevExpress.XtraEditors.CheckEdit()
        Me.cmbEvtGrpID = New FendarenControls.FendarenLookUpEdit()
        Me.lblEventGrpID = New DevExpress.XtraEditors.LabelControl()
        Me.btnAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.lblStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.CmbStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.ClassReport1 = New ObreRo.ClassReport(Me.components)
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        CType(Me.gcPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxActCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.grpNewPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpNewPrice.SuspendLayout()
        CType(Me.CmbExchange.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtContactPerson.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbProductType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEventGrpName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbEventType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkNewEvt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbEvtGrpID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gcPrice
        '
        GridLevelNode1.RelationName = "Level1"
        Me.gcPrice.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.gcPrice.Location = New System.Drawing.Point(0, 249)
        Me.gcPrice.MainView = Me.GridView
        Me.gcPrice.Name = "gcPrice"
        Me.gcPrice.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit1, Me.RepositoryItemButtonEdit1, Me.RepositoryItemDateEdit1, Me.RepositoryItemComboBoxActCode})
        Me.gcPrice.Size = New System.Drawing.Size(1058, 341)
        Me.gcPrice.TabIndex = 56
        Me.gcPrice.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridView
        '
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColMainID, Me.gvColExDate, Me.gvColExpiryDate, Me.gvColEventName, Me.gvColActCode, Me.gvColDesc})
        Me.GridView.GridControl = Me.gcPrice
        Me.GridView.Name = "GridView"
        Me.GridView.OptionsView.ShowGroupPanel = False
        '
        'gvColMainID
        '
        Me.gvColMainID.Caption = "gvColMainID"
        Me.gvColMainID.FieldName = "qEventMainID"
        Me.gvColMainID.Name = "gvColMainID"
        Me.gvColMainID.Visible = True
        Me.gvColMainID.VisibleIndex = 5
        Me.gvColMainID.Width = 183
        '
        'gvColExDate
        '
        Me.gvColExDate.Caption = "gvColExDate"
        Me.gvColExDate.FieldName = "DateEx"
        Me.gvColExDate.Name = "gvColExDate"
        Me.gvColExDate.Visible = True
        Me.gvColExDate.VisibleIndex = 0
        Me.gvColExDate.Width = 92
        '
        'gvColExpiryDate
        '
        Me.gvColExpiryDate.Caption = "gvColExpiryDate"
        Me.gvColExpiryDate.FieldName = "ExpiryDate"
        Me.gvColExpiryDate.Name = "gvColExpiryDate"
        Me.gvColExpiryDate.Visible = True
        Me.gvColExpiryDate.VisibleIndex = 1
        Me.gvColExpiryDate.Width = 90
        '
        'gvColEventName
        '
        Me.gvColEventName.Caption = "gvColEventName"
        Me.gvColEventName.FieldName = "EventName"
        Me.gvColEventName.Name = "gvColEventName"
        Me.gvColEventName.Visible = True
        Me.gvColEventName.VisibleIndex = 3
        Me.gvColEventName.Width = 212
        '
        'gvColActCode
        '
        Me.gvColActCode.Caption = "gvColActCode"
        Me.gvColActCode.FieldName = "qActionCode"
        Me.gvColActCode.Name = "gvColActCode"
        Me.gvColActCode.Visible = True
        Me.gvColActCode.VisibleIndex = 2
        Me.gvColActCode.Width = 97
        '
        'gvColDesc
        '
        Me.gvColDesc.Caption = "gvColDesc"
        Me.gvColDesc.FieldName = "Description"
        Me.gvColDesc.Name = "gvColDesc"
        Me.gvColDesc.Visible = True
        Me.gvColDesc.VisibleIndex = 4
        Me.gvColDesc.Width = 366
        '
        'RepositoryItemCalcEdit1
        '
        Me.RepositoryItemCalcEdit1.AutoHeight = False
        Me.RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        '
        'RepositoryItemButtonEdit1
        '
        Me.RepositoryItemButtonEdit1.AutoHeight = False
        EditorButtonImageOptions1.EnableTransparency = False
        EditorButtonImageOptions1.Image = My.Resources.Resources.Fendaren_Delete_S
        ToolTipTitleItem1.Text = "Delete"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Click To Delete Selected Record."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.RepositoryItemButtonEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", 20, True, True, True, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, SuperToolTip1)})
        Me.RepositoryItemButtonEdit1.Name = "RepositoryItemButtonEdit1"
        '
        'RepositoryItemDateEdit1
        '
        Me.RepositoryItemDateEdit1.AutoHeight = False
        Me.RepositoryItemDateEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit1.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit1.CalendarTimeProperties.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.F6)
        Me.RepositoryItemDateEdit1.CalendarTimeProperties.DisplayFormat.FormatString = "DD/MMM/YYYY"
        Me.RepositoryItemDateEdit1.CalendarTimeProperties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.RepositoryItemDateEdit1.Name = "RepositoryItemDateEdit1"
        '
        'RepositoryItemComboBoxActCode
        '
        Me.RepositoryItemComboBoxActCode.AutoHeight = False
        Me.RepositoryItemComboBoxActCode.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBoxActCode.Items.AddRange(New Object() {"Exe.Trn", "Payment", "Contact CP"})
        Me.RepositoryItemComboBoxActCode.Name = "RepositoryItemComboBoxActCode"
        Me.RepositoryItemComboBoxActCode.Tag = ""
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.btnSave)
        Me.PanelControl1.Controls.Add(Me.BtnCancel)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 585)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1058, 50)
        Me.PanelControl1.TabIndex = 55
        '
        'btnSave
        '
        Me.btnSave.ImageOptions.Image = My.Resources.Resources.Fendaren_Save
        Me.btnSave.Location = New System.Drawing.Point(5, 5)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(100, 40)
        ToolTipTitleItem2.Text = "Save"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "fClick To Save New Price."
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.btnSave.SuperTip = SuperToolTip2
        Me.btnSave.TabIndex = 8
        Me.btnSave.Text = "l&Save"
        '
        'BtnCancel
        '
        Me.BtnCancel.ImageOptions.Image = CType(resources.GetObject("BtnCancel.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnCancel.Location = New System.Drawing.Point(111, 5)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(100, 40)
        ToolTipTitleItem3.Text = "Cancel"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "fClick To Exit"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.BtnCancel.SuperTip = SuperToolTip3
        Me.BtnCancel.TabIndex = 9
        Me.BtnCancel.Text = "l&Cancel"
        '
        'grpNewPrice
        '
        Me.grpNewPrice.Controls.Add(Me.CmbExchange)
        Me.grpNewPrice.Controls.Add(Me.lblExchange)
        Me.grpNewPrice.Controls.Add(Me.txtEmail)
        Me.grpNewPrice.Controls.Add(Me.lblEmail)
        Me.grpNewPrice.Controls.Add(Me.txtTel)
        Me.grpNewPrice.Controls.Add(Me.lblTel)
        Me.grpNewPrice.Controls.Add(Me.txtContactPerson)
        Me.grpNewPrice.Controls.Add(Me.lblContactPerson)
        Me.grpNewPrice.Controls.Add(Me.CmbProductType)
        Me.grpNewPrice.Controls.Add(Me.lblPrdType)
        Me.grpNewPrice.Controls.Add(Me.txtEventGrpName)
        Me.grpNewPrice.Controls.Add(Me.lblEventGrpName)
        Me.grpNewPrice.Controls.Add(Me.CmbEventType)
        Me.grpNewPrice.Controls.Add(Me.lblEventType)
        Me.grpNewPrice.Controls.Add(Me.ChkNewEvt)
        Me.grpNewPrice.Controls.Add(Me.cmbEvtGrpID)
        Me.grpNewPrice.Controls.Add(Me.lblEventGrpID)
        Me.grpNewPrice.Controls.Add(Me.btnAdd)
        Me.grpNewPrice.Controls.Add(Me.lblStockCode)
        Me.grpNewPrice.Controls.Add(Me.CmbStockCode)
        Me.grpNewPrice.Location = New System.Drawing.Point(0, 51)
        Me.grpNewPrice.Name = "grpNewPrice"
        Me.grpNewPrice.Size = New System.Drawing.Size(1058, 198)
        Me.grpNewPrice.TabIndex = 54
        Me.grpNewPrice.Text = "Investment Event"
        '
        'CmbExchange
        '
        Me.CmbExchange.Location = New System.Drawing.Point(121, 135)
        Me.CmbExchange.Name = "CmbExchange"
        Me.CmbExchange.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbExchange.Properties.Appearance.Options.UseBackColor = True
        Me.CmbExchange.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbExchange.Properties.DropDownRows = 8
        Me.CmbExchange.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbExchange.Properties.HotTrackItems = False
        Me.CmbExchange.Properties.NullText = ""
        Me.CmbExchange.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbExchange.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbExchange.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbExchange.Size = New System.Drawing.Size(150, 20)
        ToolTipTitleItem4.Text = "Exchange"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Select Stock Exchange of the security."
        ToolTipTitleItem5.LeftIndent = 6
        ToolTipTitleItem5.Text = "Example Software Ltd"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip4.Items.Add(ToolTipTitleItem5)
        Me.CmbExchange.SuperTip = SuperToolTip4
        Me.CmbExchange.TabIndex = 128
        '
        'lblExchange
        '
        Me.lblExchange.Location = New System.Drawing.Point(19, 138)
        Me.lblExchange.Name = "lblExchange"
        Me.lblExchange.Size = New System.Drawing.Size(57, 13)
        Me.lblExchange.TabIndex = 127
        Me.lblExchange.Text = "lblExchange"
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(550, 83)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtEmail.Properties.Appearance.Options.UseBackColor = True
        Me.txtEmail.Size = New System.Drawing.Size(150, 20)
        ToolTipTitleItem6.Text = "Email Address"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Enter the Email Address of the Counter Party."
        SuperToolTip5.Items.Add(ToolTipTitleItem6)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.txtEmail.SuperTip = SuperToolTip5
        Me.txtEmail.TabIndex = 126
        '
        'lblEmail
        '
        Me.lblEmail.AutoSize = True
        Me.lblEmail.Location = New System.Drawing.Point(453, 86)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(41, 13)
        Me.lblEmail.TabIndex = 125
        Me.lblEmail.Text = "lblEmail"
        '
        'txtTel
        '
        Me.txtTel.Location = New System.Drawing.Point(550, 57)
        Me.txtTel.Name = "txtTel"
        Me.txtTel.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtTel.Properties.Appearance.Options.UseBackColor = True
        Me.txtTel.Size = New System.Drawing.Size(150, 20)
        ToolTipTitleItem7.Text = "Telephone No"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Enter Telephone No. of the Counter Party."
        SuperToolTip6.Items.Add(ToolTipTitleItem7)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.txtTel.SuperTip = SuperToolTip6
        Me.txtTel.TabIndex = 124
        '
        'lblTel
        '
        Me.lblTel.AutoSize = True
        Me.lblTel.Location = New System.Drawing.Point(453, 60)
        Me.lblTel.Name = "lblTel"
        Me.lblTel.Size = New System.Drawing.Size(31, 13)
        Me.lblTel.TabIndex = 123
        Me.lblTel.Text = "lblTel"
        '
        'txtContactPerson
        '
        Me.txtContactPerson.Location = New System.Drawing.Point(550, 31)
        Me.txtContactPerson.Name = "txtContactPerson"
        Me.txtContactPerson.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtContactPerson.Properties.Appearance.Options.UseBackColor = True
        Me.txtContactPerson.Size = New System.Drawing.Size(150, 20)
        ToolTipTitleItem8.Text = "Contact Person"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Enter Contact Person's Name of Counter Party."
        SuperToolTip7.Items.Add(ToolTipTitleItem8)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.txtContactPerson.SuperTip = SuperToolTip7
        Me.txtContactPerson.TabIndex = 121
        '
        'lblContactPerson
        '
        Me.lblContactPerson.AutoSize = True
        Me.lblContactPerson.Location = New System.Drawing.Point(453, 34)
        Me.lblContactPerson.Name = "lblContactPerson"
        Me.lblContactPerson.Size = New System.Drawing.Size(88, 13)
        Me.lblContactPerson.TabIndex = 122
        Me.lblContactPerson.Text = "lblContactPerson"
        '
        'CmbProductType
        '
        Me.CmbProductType.Location = New System.Drawing.Point(121, 109)
        Me.CmbProductType.Name = "CmbProductType"
        Me.CmbProductType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbProductType.Properties.DropDownRows = 8
        Me.CmbProductType.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbProductType.Properties.HotTrackItems = False
        Me.CmbProductType.Properties.NullText = ""
        Me.CmbProductType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbProductType.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbProductType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbProductType.Size = New System.Drawing.Size(150, 20)
        Me.CmbProductType.TabIndex = 120
        '
        'lblPrdType
        '
        Me.lblPrdType.Location = New System.Drawing.Point(19, 112)
        Me.lblPrdType.Name = "lblPrdType"
        Me.lblPrdType.Size = New System.Drawing.Size(50, 13)
        Me.lblPrdType.TabIndex = 119
        Me.lblPrdType.Text = "lblPrdType"
        '
        'txtEventGrpName
        '
        Me.txtEventGrpName.Location = New System.Drawing.Point(121, 83)
        Me.txtEventGrpName.Name = "txtEventGrpName"
        Me.txtEventGrpName.Size = New System.Drawing.Size(303, 20)
        Me.txtEventGrpName.TabIndex = 117
        '
        'lblEventGrpName
        '
        Me.lblEventGrpName.Location = New System.Drawing.Point(19, 86)
        Me.lblEventGrpName.Name = "lblEventGrpName"
        Me.lblEventGrpName.Size = New System.Drawing.Size(82, 13)
        Me.lblEventGrpName.TabIndex = 118
        Me.lblEventGrpName.Text = "lblEventGrpName"
        '
        'CmbEventType
        '
        Me.CmbEventType.Location = New System.Drawing.Point(121, 57)
        Me.CmbEventType.Name = "CmbEventType"
        Me.CmbEventType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbEventType.Properties.Appearance.Options.UseBackColor = True
        Me.CmbEventType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbEventType.Properties.DropDownRows = 8
        Me.CmbEventType.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbEventType.Properties.HotTrackItems = False
        Me.CmbEventType.Properties.NullText = ""
        Me.CmbEventType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbEventType.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbEventType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbEventType.Size = New System.Drawing.Size(150, 20)
        ToolTipTitleItem9.Text = "Investment Event Type"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "Select Investment Event"
        ToolTipTitleItem10.LeftIndent = 6
        ToolTipTitleItem10.Text = "Example Software Ltd"
        SuperToolTip8.Items.Add(ToolTipTitleItem9)
        SuperToolTip8.Items.Add(ToolTipItem8)
        SuperToolTip8.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip8.Items.Add(ToolTipTitleItem10)
        Me.CmbEventType.SuperTip = SuperToolTip8
        Me.CmbEventType.TabIndex = 42
        '
        'lblEventType
        '
        Me.lblEventType.Location = New System.Drawing.Point(19, 60)
        Me.lblEventType.Name = "lblEventType"
        Me.lblEventType.Size = New System.Drawing.Size(62, 13)
        Me.lblEventType.TabIndex = 41
        Me.lblEventType.Text = "lblEventType"
        '
        'ChkNewEvt
        '
        Me.ChkNewEvt.Location = New System.Drawing.Point(294, 31)
        Me.ChkNewEvt.Name = "ChkNewEvt"
        Me.ChkNewEvt.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ChkNewEvt.Properties.Appearance.Options.UseBackColor = True
        Me.ChkNewEvt.Properties.Caption = "ChkNewEvt"
        Me.ChkNewEvt.Size = New System.Drawing.Size(75, 19)
        Me.ChkNewEvt.TabIndex = 40
        '
        'cmbEvtGrpID
        '
        Me.cmbEvtGrpID.Location = New System.Drawing.Point(121, 31)
        Me.cmbEvtGrpID.Name = "cmbEvtGrpID"
        Me.cmbEvtGrpID.Properties.Appearance.BackColor = System.Drawing.Color.PeachPuff
        Me.cmbEvtGrpID.Properties.Appearance.Options.UseBackColor = True
        Me.cmbEvtGrpID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbEvtGrpID.Properties.DropDownRows = 8
        Me.cmbEvtGrpID.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbEvtGrpID.Properties.HotTrackItems = False
        Me.cmbEvtGrpID.Properties.NullText = ""
        Me.cmbEvtGrpID.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbEvtGrpID.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbEvtGrpID.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbEvtGrpID.Size = New System.Drawing.Size(150, 20)
        Me.cmbEvtGrpID.TabIndex = 39
        Me.cmbEvtGrpID.ToolTip = "Event Group ID Lookup"
        '
        'lblEventGrpID
        '
        Me.lblEventGrpID.Location = New System.Drawing.Point(19, 34)
        Me.lblEventGrpID.Name = "lblEventGrpID"
        Me.lblEventGrpID.Size = New System.Drawing.Size(66, 13)
        Me.lblEventGrpID.TabIndex = 38
        Me.lblEventGrpID.Text = "lblEventGrpID"
        '
        'btnAdd
        '
        Me.btnAdd.ImageOptions.Image = CType(resources.GetObject("btnAdd.ImageOptions.Image"), System.Drawing.Image)
        Me.btnAdd.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnAdd.Location = New System.Drawing.Point(955, 138)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(100, 56)
        ToolTipTitleItem11.Text = "Add"
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = "fClick To Add The Price into Grid."
        SuperToolTip9.Items.Add(ToolTipTitleItem11)
        SuperToolTip9.Items.Add(ToolTipItem9)
        Me.btnAdd.SuperTip = SuperToolTip9
        Me.btnAdd.TabIndex = 6
        Me.btnAdd.Text = "l&Add"
        '
        'lblStockCode
        '
        Me.lblStockCode.Location = New System.Drawing.Point(19, 164)
        Me.lblStockCode.Name = "lblStockCode"
        Me.lblStockCode.Size = New System.Drawing.Size(61, 13)
        Me.lblStockCode.TabIndex = 27
        Me.lblStockCode.Text = "lblStockCode"
        '
        'CmbStockCode
        '
        Me.CmbStockCode.Location = New System.Drawing.Point(121, 161)
        Me.CmbStockCode.Name = "CmbStockCode"
        Me.CmbStockCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbStockCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbStockCode.Properties.DropDownRows = 8
        Me.CmbStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbStockCode.Properties.HotTrackItems = False
        Me.CmbStockCode.Properties.NullText = ""
        Me.CmbStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbStockCode.Size = New System.Drawing.Size(150, 20)
        ToolTipTitleItem12.Text = "Stock Code"
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = "fOption-1. Key in Stock Code and Press Enter." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Option-2. " & _
    "Click the ... for Stock List."
        SuperToolTip10.Items.Add(ToolTipTitleItem12)
        SuperToolTip10.Items.Add(ToolTipItem10)
        Me.CmbStockCode.SuperTip = SuperToolTip10
        Me.CmbStockCode.TabIndex = 1
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(1058, 50)
        Me.PnHeader.TabIndex = 63
        '
        'LblTitle
        '
        Me.LblTitle.Location = New System.Drawing.Point(75, 15)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(33, 13)
        Me.LblTitle.TabIndex = 3
        Me.LblTitle.Text = "LblTitle"
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = My.Resources.Resources.EquityManagement
        Me.PicHeader.Location = New System.Drawing.Point(25, 5)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Size = New System.Drawing.Size(40, 40)
        Me.PicHeader.TabIndex = 0
        '
        'UCRPInvEvent
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PnHeader)
        Me.Controls.Add(Me.gcPrice)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.grpNewPrice)
        Me.Name = "UCRPInvEvent"
        Me.Size = New System.Drawing.Size(1058, 635)
        CType(Me.gcPrice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxActCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.grpNewPrice, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpNewPrice.ResumeLayout(False)
        Me.grpNewPrice.PerformLayout()
        CType(Me.CmbExchange.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtContactPerson.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbProductType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEventGrpName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbEventType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkNewEvt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbEvtGrpID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gcPrice As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gvColExDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColEventName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColActCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemButtonEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grpNewPrice As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblStockCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbStockCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblEventGrpID As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbEvtGrpID As FendarenControls.FendarenLookUpEdit
    Friend WithEvents ChkNewEvt As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CmbEventType As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblEventType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtEventGrpName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblEventGrpName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbProductType As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblPrdType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gvColExpiryDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColDesc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtContactPerson As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblContactPerson As System.Windows.Forms.Label
    Friend WithEvents txtTel As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblTel As System.Windows.Forms.Label
    Friend WithEvents txtEmail As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblEmail As System.Windows.Forms.Label
    Friend WithEvents RepositoryItemDateEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents ClassReport1 As ObreRo.ClassReport
    Friend WithEvents RepositoryItemComboBoxActCode As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents CmbExchange As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblExchange As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gvColMainID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit

End Class
