<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcRUPUnitInputLimit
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
        Me.dtValueDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblValueDate = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.BtnInput = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnSearch = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnImport = New DevExpress.XtraEditors.SimpleButton()
        Me.GridUPInput = New DevExpress.XtraGrid.GridControl()
        Me.BandedGridViewUPInput = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand2 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gvColFundCode = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColValueDate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColUnitsCreated = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColUnitsRedeem = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColUnitsReinvest = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColUnitsBonus = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColDollarCreated = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColDollarReinvest = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColDollarRedeem = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColDollarBonus = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvNAV = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvPercDollarCreated = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvPercDollarRedeem = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvPercDollarReinvest = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvPercDollarBonus = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColEqualCreditAmt = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColEqualCreditUnit = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColContRedeemAmt = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColContRedeemUnit = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColKeyInDate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColKeyInBy = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButtonRefresh = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonEdit = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonDelete = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonExcel = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        CType(Me.dtValueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtValueDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.GridUPInput, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridViewUPInput, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip2.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'dtValueDate
        '
        Me.dtValueDate.EditValue = Nothing
        Me.dtValueDate.Location = New System.Drawing.Point(127, 43)
        Me.dtValueDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtValueDate.Name = "dtValueDate"
        Me.dtValueDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtValueDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtValueDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtValueDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtValueDate.Size = New System.Drawing.Size(175, 22)
        Me.dtValueDate.TabIndex = 1
        '
        'LblValueDate
        '
        Me.LblValueDate.Location = New System.Drawing.Point(26, 47)
        Me.LblValueDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblValueDate.Name = "LblValueDate"
        Me.LblValueDate.Size = New System.Drawing.Size(74, 16)
        Me.LblValueDate.TabIndex = 10
        Me.LblValueDate.Text = "LblValueDate"
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.BtnInput)
        Me.GroupControl2.Controls.Add(Me.BtnSearch)
        Me.GroupControl2.Controls.Add(Me.BtnImport)
        Me.GroupControl2.Controls.Add(Me.LblValueDate)
        Me.GroupControl2.Controls.Add(Me.dtValueDate)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl2.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(1002, 139)
        Me.GroupControl2.TabIndex = 13
        Me.GroupControl2.Text = "GroupControl2"
        '
        'BtnInput
        '
        Me.BtnInput.ImageOptions.Image = My.Resources.Resources.Fendaren_New
        Me.BtnInput.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnInput.Location = New System.Drawing.Point(468, 34)
        Me.BtnInput.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnInput.Name = "BtnInput"
        Me.BtnInput.Size = New System.Drawing.Size(111, 81)
        Me.BtnInput.TabIndex = 14
        Me.BtnInput.Text = "BtnInput"
        '
        'BtnSearch
        '
        Me.BtnSearch.ImageOptions.Image = My.Resources.Resources.Fendaren_Search
        Me.BtnSearch.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnSearch.Location = New System.Drawing.Point(350, 34)
        Me.BtnSearch.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnSearch.Name = "BtnSearch"
        Me.BtnSearch.Size = New System.Drawing.Size(111, 81)
        Me.BtnSearch.TabIndex = 13
        Me.BtnSearch.Text = "BtnSearch"
        '
        'BtnImport
        '
        Me.BtnImport.ImageOptions.Image = My.Resources.Resources.Download
        Me.BtnImport.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnImport.Location = New System.Drawing.Point(586, 34)
        Me.BtnImport.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnImport.Name = "BtnImport"
        Me.BtnImport.Size = New System.Drawing.Size(111, 81)
        Me.BtnImport.TabIndex = 12
        Me.BtnImport.Text = "BtnImport"
        '
        'GridUPInput
        '
        Me.GridUPInput.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.GridUPInput.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridUPInput.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridUPInput.Location = New System.Drawing.Point(0, 32)
        Me.GridUPInput.MainView = Me.BandedGridViewUPInput
        Me.GridUPInput.Margin = New System.Windows.Forms.Padding(0)
        Me.GridUPInput.Name = "GridUPInput"
        Me.GridUPInput.Size = New System.Drawing.Size(1002, 521)
        Me.GridUPInput.TabIndex = 16
        Me.GridUPInput.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BandedGridViewUPInput, Me.GridView1})
        '
        'BandedGridViewUPInput
        '
        Me.BandedGridViewUPInput.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand2})
        Me.BandedGridViewUPInput.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.gvColFundCode, Me.gvColValueDate, Me.gvColUnitsCreated, Me.gvColUnitsReinvest, Me.gvColUnitsRedeem, Me.gvColUnitsBonus, Me.gvColDollarCreated, Me.gvColDollarReinvest, Me.gvColDollarRedeem, Me.gvColDollarBonus, Me.gvNAV, Me.gvPercDollarCreated, Me.gvPercDollarReinvest, Me.gvPercDollarRedeem, Me.gvPercDollarBonus, Me.gvColEqualCreditAmt, Me.gvColEqualCreditUnit, Me.gvColContRedeemAmt, Me.gvColContRedeemUnit, Me.gvColKeyInDate, Me.gvColKeyInBy})
        Me.BandedGridViewUPInput.CustomizationFormBounds = New System.Drawing.Rectangle(1213, 587, 262, 257)
        Me.BandedGridViewUPInput.DetailHeight = 431
        Me.BandedGridViewUPInput.GridControl = Me.GridUPInput
        Me.BandedGridViewUPInput.Name = "BandedGridViewUPInput"
        Me.BandedGridViewUPInput.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.ShowAlways
        Me.BandedGridViewUPInput.OptionsView.ShowGroupPanel = False
        '
        'GridBand2
        '
        Me.GridBand2.Caption = "GridBand2"
        Me.GridBand2.Columns.Add(Me.gvColFundCode)
        Me.GridBand2.Columns.Add(Me.gvColValueDate)
        Me.GridBand2.Columns.Add(Me.gvColUnitsCreated)
        Me.GridBand2.Columns.Add(Me.gvColUnitsRedeem)
        Me.GridBand2.Columns.Add(Me.gvColUnitsReinvest)
        Me.GridBand2.Columns.Add(Me.gvColUnitsBonus)
        Me.GridBand2.Columns.Add(Me.gvColEqualCreditUnit)
        Me.GridBand2.Columns.Add(Me.gvColContRedeemUnit)
        Me.GridBand2.Columns.Add(Me.gvColDollarCreated)
        Me.GridBand2.Columns.Add(Me.gvColDollarReinvest)
        Me.GridBand2.Columns.Add(Me.gvColDollarRedeem)
        Me.GridBand2.Columns.Add(Me.gvColDollarBonus)
        Me.GridBand2.Columns.Add(Me.gvColEqualCreditAmt)
        Me.GridBand2.Columns.Add(Me.gvColContRedeemAmt)
        Me.GridBand2.Columns.Add(Me.gvNAV)
        Me.GridBand2.Columns.Add(Me.gvPercDollarCreated)
        Me.GridBand2.Columns.Add(Me.gvPercDollarRedeem)
        Me.GridBand2.Columns.Add(Me.gvPercDollarReinvest)
        Me.GridBand2.Columns.Add(Me.gvPercDollarBonus)
        Me.GridBand2.Columns.Add(Me.gvColKeyInDate)
        Me.GridBand2.Columns.Add(Me.gvColKeyInBy)
        Me.GridBand2.MinWidth = 23
        Me.GridBand2.Name = "GridBand2"
        Me.GridBand2.VisibleIndex = 0
        Me.GridBand2.Width = 1416
        '
        'gvColFundCode
        '
        Me.gvColFundCode.Caption = "gvColFundCode"
        Me.gvColFundCode.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColFundCode.FieldName = "qFundCode"
        Me.gvColFundCode.MinWidth = 23
        Me.gvColFundCode.Name = "gvColFundCode"
        Me.gvColFundCode.OptionsColumn.AllowEdit = False
        Me.gvColFundCode.Visible = True
        Me.gvColFundCode.Width = 82
        '
        'gvColValueDate
        '
        Me.gvColValueDate.Caption = "gvColValueDate"
        Me.gvColValueDate.FieldName = "qValDate"
        Me.gvColValueDate.MinWidth = 23
        Me.gvColValueDate.Name = "gvColValueDate"
        Me.gvColValueDate.OptionsColumn.AllowEdit = False
        Me.gvColValueDate.Visible = True
        Me.gvColValueDate.Width = 87
        '
        'gvColUnitsCreated
        '
        Me.gvColUnitsCreated.Caption = "gvColUnitsCreated"
        Me.gvColUnitsCreated.DisplayFormat.FormatString = "n4"
        Me.gvColUnitsCreated.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColUnitsCreated.FieldName = "UnitsCreated"
        Me.gvColUnitsCreated.MinWidth = 23
        Me.gvColUnitsCreated.Name = "gvColUnitsCreated"
        Me.gvColUnitsCreated.OptionsColumn.AllowEdit = False
        Me.gvColUnitsCreated.Visible = True
        Me.gvColUnitsCreated.Width = 63
        '
        'gvColUnitsRedeem
        '
        Me.gvColUnitsRedeem.Caption = "gvColUnitsRedeem"
        Me.gvColUnitsRedeem.DisplayFormat.FormatString = "n4"
        Me.gvColUnitsRedeem.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColUnitsRedeem.FieldName = "UnitsRedeem"
        Me.gvColUnitsRedeem.MinWidth = 23
        Me.gvColUnitsRedeem.Name = "gvColUnitsRedeem"
        Me.gvColUnitsRedeem.OptionsColumn.AllowEdit = False
        Me.gvColUnitsRedeem.Visible = True
        Me.gvColUnitsRedeem.Width = 63
        '
        'gvColUnitsReinvest
        '
        Me.gvColUnitsReinvest.Caption = "gvColUnitsReinvest"
        Me.gvColUnitsReinvest.DisplayFormat.FormatString = "n4"
        Me.gvColUnitsReinvest.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColUnitsReinvest.FieldName = "UnitsReinvest"
        Me.gvColUnitsReinvest.MinWidth = 23
        Me.gvColUnitsReinvest.Name = "gvColUnitsReinvest"
        Me.gvColUnitsReinvest.OptionsColumn.AllowEdit = False
        Me.gvColUnitsReinvest.Visible = True
        Me.gvColUnitsReinvest.Width = 64
        '
        'gvColUnitsBonus
        '
        Me.gvColUnitsBonus.Caption = "gvColUnitsBonus"
        Me.gvColUnitsBonus.DisplayFormat.FormatString = "n4"
        Me.gvColUnitsBonus.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColUnitsBonus.FieldName = "UnitsBonus"
        Me.gvColUnitsBonus.MinWidth = 23
        Me.gvColUnitsBonus.Name = "gvColUnitsBonus"
        Me.gvColUnitsBonus.OptionsColumn.AllowEdit = False
        Me.gvColUnitsBonus.Visible = True
        Me.gvColUnitsBonus.Width = 54
        '
        'gvColDollarCreated
        '
        Me.gvColDollarCreated.Caption = "gvColDollarCreated"
        Me.gvColDollarCreated.DisplayFormat.FormatString = "{0:n}"
        Me.gvColDollarCreated.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColDollarCreated.FieldName = "DollarCreated"
        Me.gvColDollarCreated.MinWidth = 23
        Me.gvColDollarCreated.Name = "gvColDollarCreated"
        Me.gvColDollarCreated.OptionsColumn.AllowEdit = False
        Me.gvColDollarCreated.Visible = True
        Me.gvColDollarCreated.Width = 58
        '
        'gvColDollarReinvest
        '
        Me.gvColDollarReinvest.Caption = "gvColDollarReinvest"
        Me.gvColDollarReinvest.DisplayFormat.FormatString = "{0:n}"
        Me.gvColDollarReinvest.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColDollarReinvest.FieldName = "DollarReinvest"
        Me.gvColDollarReinvest.MinWidth = 23
        Me.gvColDollarReinvest.Name = "gvColDollarReinvest"
        Me.gvColDollarReinvest.OptionsColumn.AllowEdit = False
        Me.gvColDollarReinvest.Visible = True
        Me.gvColDollarReinvest.Width = 50
        '
        'gvColDollarRedeem
        '
        Me.gvColDollarRedeem.Caption = "gvColDollarRedeem"
        Me.gvColDollarRedeem.DisplayFormat.FormatString = "{0:n}"
        Me.gvColDollarRedeem.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColDollarRedeem.FieldName = "DollarRedeem"
        Me.gvColDollarRedeem.MinWidth = 23
        Me.gvColDollarRedeem.Name = "gvColDollarRedeem"
        Me.gvColDollarRedeem.OptionsColumn.AllowEdit = False
        Me.gvColDollarRedeem.Visible = True
        Me.gvColDollarRedeem.Width = 63
        '
        'gvColDollarBonus
        '
        Me.gvColDollarBonus.Caption = "gvColDollarBonus"
        Me.gvColDollarBonus.DisplayFormat.FormatString = "{0:n}"
        Me.gvColDollarBonus.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColDollarBonus.FieldName = "DollarBonus"
        Me.gvColDollarBonus.MinWidth = 23
        Me.gvColDollarBonus.Name = "gvColDollarBonus"
        Me.gvColDollarBonus.OptionsColumn.AllowEdit = False
        Me.gvColDollarBonus.Visible = True
        Me.gvColDollarBonus.Width = 54
        '
        'gvNAV
        '
        Me.gvNAV.Caption = "gvNAV"
        Me.gvNAV.DisplayFormat.FormatString = "{0:n}"
        Me.gvNAV.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvNAV.FieldName = "NAV"
        Me.gvNAV.MinWidth = 23
        Me.gvNAV.Name = "gvNAV"
        Me.gvNAV.OptionsColumn.AllowEdit = False
        Me.gvNAV.Visible = True
        Me.gvNAV.Width = 161
        '
        'gvPercDollarCreated
        '
        Me.gvPercDollarCreated.Caption = "gvPercDollarCreated"
        Me.gvPercDollarCreated.DisplayFormat.FormatString = "{0:n}"
        Me.gvPercDollarCreated.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvPercDollarCreated.FieldName = "PercDollarCreated"
        Me.gvPercDollarCreated.MinWidth = 23
        Me.gvPercDollarCreated.Name = "gvPercDollarCreated"
        Me.gvPercDollarCreated.OptionsColumn.AllowEdit = False
        Me.gvPercDollarCreated.Visible = True
        Me.gvPercDollarCreated.Width = 73
        '
        'gvPercDollarRedeem
        '
        Me.gvPercDollarRedeem.Caption = "gvPercDollarRedeem"
        Me.gvPercDollarRedeem.DisplayFormat.FormatString = "{0:n}"
        Me.gvPercDollarRedeem.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvPercDollarRedeem.FieldName = "PercDollarRedeem"
        Me.gvPercDollarRedeem.MinWidth = 23
        Me.gvPercDollarRedeem.Name = "gvPercDollarRedeem"
        Me.gvPercDollarRedeem.OptionsColumn.AllowEdit = False
        Me.gvPercDollarRedeem.Visible = True
        Me.gvPercDollarRedeem.Width = 73
        '
        'gvPercDollarReinvest
        '
        Me.gvPercDollarReinvest.Caption = "gvPercDollarReinvest"
        Me.gvPercDollarReinvest.DisplayFormat.FormatString = "{0:n}"
        Me.gvPercDollarReinvest.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvPercDollarReinvest.FieldName = "PercDollarReinvest"
        Me.gvPercDollarReinvest.MinWidth = 23
        Me.gvPercDollarReinvest.Name = "gvPercDollarReinvest"
        Me.gvPercDollarReinvest.OptionsColumn.AllowEdit = False
        Me.gvPercDollarReinvest.Visible = True
        Me.gvPercDollarReinvest.Width = 61
        '
        'gvPercDollarBonus
        '
        Me.gvPercDollarBonus.Caption = "gvPercDollarBonus"
        Me.gvPercDollarBonus.DisplayFormat.FormatString = "{0:n}"
        Me.gvPercDollarBonus.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvPercDollarBonus.FieldName = "PercDollarBonus"
        Me.gvPercDollarBonus.MinWidth = 23
        Me.gvPercDollarBonus.Name = "gvPercDollarBonus"
        Me.gvPercDollarBonus.OptionsColumn.AllowEdit = False
        Me.gvPercDollarBonus.Visible = True
        Me.gvPercDollarBonus.Width = 62
        '
        'gvColEqualCreditAmt
        '
        Me.gvColEqualCreditAmt.Caption = "gvColEqualCreditAmt"
        Me.gvColEqualCreditAmt.DisplayFormat.FormatString = "{0:n}"
        Me.gvColEqualCreditAmt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColEqualCreditAmt.FieldName = "EqualCreditAmt"
        Me.gvColEqualCreditAmt.MinWidth = 24
        Me.gvColEqualCreditAmt.Name = "gvColEqualCreditAmt"
        Me.gvColEqualCreditAmt.OptionsColumn.AllowEdit = False
        Me.gvColEqualCreditAmt.Visible = True
        Me.gvColEqualCreditAmt.Width = 87
        '
        'gvColEqualCreditUnit
        '
        Me.gvColEqualCreditUnit.Caption = "gvColEqualCreditUnit"
        Me.gvColEqualCreditUnit.DisplayFormat.FormatString = "n4"
        Me.gvColEqualCreditUnit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColEqualCreditUnit.FieldName = "EqualCreditUnit"
        Me.gvColEqualCreditUnit.MinWidth = 24
        Me.gvColEqualCreditUnit.Name = "gvColEqualCreditUnit"
        Me.gvColEqualCreditUnit.OptionsColumn.AllowEdit = False
        Me.gvColEqualCreditUnit.Visible = True
        Me.gvColEqualCreditUnit.Width = 87
        '
        'gvColContRedeemAmt
        '
        Me.gvColContRedeemAmt.Caption = "gvColContRedeemAmt"
        Me.gvColContRedeemAmt.DisplayFormat.FormatString = "{0:n}"
        Me.gvColContRedeemAmt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColContRedeemAmt.FieldName = "ContRedeemAmt"
        Me.gvColContRedeemAmt.MinWidth = 24
        Me.gvColContRedeemAmt.Name = "gvColContRedeemAmt"
        Me.gvColContRedeemAmt.OptionsColumn.AllowEdit = False
        Me.gvColContRedeemAmt.Visible = True
        Me.gvColContRedeemAmt.Width = 87
        '
        'gvColContRedeemUnit
        '
        Me.gvColContRedeemUnit.Caption = "gvColContRedeemUnit"
        Me.gvColContRedeemUnit.DisplayFormat.FormatString = "n4"
        Me.gvColContRedeemUnit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColContRedeemUnit.FieldName = "ContRedeemUnit"
        Me.gvColContRedeemUnit.MinWidth = 24
        Me.gvColContRedeemUnit.Name = "gvColContRedeemUnit"
        Me.gvColContRedeemUnit.OptionsColumn.AllowEdit = False
        Me.gvColContRedeemUnit.Visible = True
        Me.gvColContRedeemUnit.Width = 87
        '
        'gvColKeyInDate
        '
        Me.gvColKeyInDate.Caption = "gvColKeyInDate"
        Me.gvColKeyInDate.DisplayFormat.FormatString = "d"
        Me.gvColKeyInDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.gvColKeyInDate.FieldName = "KeyInDate"
        Me.gvColKeyInDate.MinWidth = 23
        Me.gvColKeyInDate.Name = "gvColKeyInDate"
        Me.gvColKeyInDate.OptionsColumn.AllowEdit = False
        Me.gvColKeyInDate.Width = 189
        '
        'gvColKeyInBy
        '
        Me.gvColKeyInBy.Caption = "gvColKeyInBy"
        Me.gvColKeyInBy.FieldName = "KeyInBy"
        Me.gvColKeyInBy.MinWidth = 23
        Me.gvColKeyInBy.Name = "gvColKeyInBy"
        Me.gvColKeyInBy.OptionsColumn.AllowEdit = False
        Me.gvColKeyInBy.Width = 202
        '
        'GridView1
        '
        Me.GridView1.DetailHeight = 431
        Me.GridView1.GridControl = Me.GridUPInput
        Me.GridView1.Name = "GridView1"
        '
        'ToolStrip2
        '
        Me.ToolStrip2.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator4, Me.ToolStripButtonRefresh, Me.ToolStripButtonEdit, Me.ToolStripButtonDelete, Me.ToolStripButtonExcel, Me.ToolStripSeparator5})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(1002, 27)
        Me.ToolStrip2.TabIndex = 15
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 27)
        '
        'ToolStripButtonRefresh
        '
        Me.ToolStripButtonRefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonRefresh.Image = My.Resources.Resources.Fendaren_Refresh_S
        Me.ToolStripButtonRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonRefresh.Name = "ToolStripButtonRefresh"
        Me.ToolStripButtonRefresh.Size = New System.Drawing.Size(29, 24)
        Me.ToolStripButtonRefresh.Text = "Refresh"
        '
        'ToolStripButtonEdit
        '
        Me.ToolStripButtonEdit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonEdit.Image = My.Resources.Resources.Fendaren_Edit_S
        Me.ToolStripButtonEdit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonEdit.Name = "ToolStripButtonEdit"
        Me.ToolStripButtonEdit.Size = New System.Drawing.Size(29, 24)
        Me.ToolStripButtonEdit.Text = "Edit"
        '
        'ToolStripButtonDelete
        '
        Me.ToolStripButtonDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonDelete.Image = My.Resources.Resources.Fendaren_Delete_S
        Me.ToolStripButtonDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonDelete.Name = "ToolStripButtonDelete"
        Me.ToolStripButtonDelete.Size = New System.Drawing.Size(29, 24)
        Me.ToolStripButtonDelete.Text = "Delete"
        '
        'ToolStripButtonExcel
        '
        Me.ToolStripButtonExcel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonExcel.Image = My.Resources.Resources.Fendaren_Excel_S
        Me.ToolStripButtonExcel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonExcel.Name = "ToolStripButtonExcel"
        Me.ToolStripButtonExcel.Size = New System.Drawing.Size(29, 24)
        Me.ToolStripButtonExcel.Text = "Excel"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 27)
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.ToolStrip2, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.GridUPInput, 0, 1)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 139)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.909091!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 94.09091!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(1002, 553)
        Me.TableLayoutPanel2.TabIndex = 19
        '
        'UcRUPUnitInputLimit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Controls.Add(Me.GroupControl2)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "UcRUPUnitInputLimit"
        Me.Size = New System.Drawing.Size(1002, 692)
        CType(Me.dtValueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtValueDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.GridUPInput, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridViewUPInput, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents dtValueDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LblValueDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents BtnInput As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnSearch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnImport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridUPInput As DevExpress.XtraGrid.GridControl
    Friend WithEvents BandedGridViewUPInput As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridBand2 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gvColFundCode As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColUnitsCreated As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColUnitsRedeem As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColUnitsReinvest As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColUnitsBonus As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColDollarCreated As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColDollarReinvest As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColDollarRedeem As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColDollarBonus As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColKeyInDate As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColKeyInBy As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gvNAV As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvPercDollarCreated As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvPercDollarRedeem As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvPercDollarReinvest As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvPercDollarBonus As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButtonRefresh As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonEdit As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonExcel As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents gvColValueDate As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColEqualCreditAmt As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColEqualCreditUnit As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColContRedeemAmt As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColContRedeemUnit As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn

End Class
