<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCRPEditStockCode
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UCRPEditStockCode))
        Me.grpEditStockCode = New DevExpress.XtraEditors.GroupControl()
        Me.BtnNew = New DevExpress.XtraEditors.SimpleButton()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gcPriceDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcOriginalCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcNewCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcPrice2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnEdit = New DevExpress.XtraEditors.SimpleButton()
        Me.txtUpdateBy = New DevExpress.XtraEditors.TextEdit()
        Me.LblUpdateBy = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.txtOriginalDescription = New DevExpress.XtraEditors.TextEdit()
        Me.txtOriginalStockName = New DevExpress.XtraEditors.TextEdit()
        Me.LblOriginalStockDescription = New DevExpress.XtraEditors.LabelControl()
        Me.LblOriginalStockName = New DevExpress.XtraEditors.LabelControl()
        Me.LblOriginalStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.txtOriginalStockCode = New DevExpress.XtraEditors.TextEdit()
        Me.txtStockCode = New DevExpress.XtraEditors.TextEdit()
        Me.txtProductType = New DevExpress.XtraEditors.TextEdit()
        Me.LblProductType = New DevExpress.XtraEditors.LabelControl()
        Me.LblStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.cmbStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.txtStockName = New DevExpress.XtraEditors.TextEdit()
        Me.LblStockName = New DevExpress.XtraEditors.LabelControl()
        Me.txtDescription = New DevExpress.XtraEditors.TextEdit()
        Me.LblDescription = New DevExpress.XtraEditors.LabelControl()
        Me.txtUpdateDate = New DevExpress.XtraEditors.TextEdit()
        Me.LblUpdateDate = New DevExpress.XtraEditors.LabelControl()
        Me.txtUpdateTime = New DevExpress.XtraEditors.TextEdit()
        Me.LblUpdateTime = New DevExpress.XtraEditors.LabelControl()
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        CType(Me.grpEditStockCode, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpEditStockCode.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUpdateBy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.txtOriginalDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOriginalStockName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOriginalStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtProductType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStockName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUpdateDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUpdateTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpEditStockCode
        '
        Me.grpEditStockCode.Controls.Add(Me.BtnNew)
        Me.grpEditStockCode.Controls.Add(Me.GridControl1)
        Me.grpEditStockCode.Controls.Add(Me.BtnSave)
        Me.grpEditStockCode.Controls.Add(Me.BtnEdit)
        Me.grpEditStockCode.Controls.Add(Me.txtUpdateBy)
        Me.grpEditStockCode.Controls.Add(Me.LblUpdateBy)
        Me.grpEditStockCode.Controls.Add(Me.PanelControl1)
        Me.grpEditStockCode.Controls.Add(Me.txtUpdateDate)
        Me.grpEditStockCode.Controls.Add(Me.LblUpdateDate)
        Me.grpEditStockCode.Controls.Add(Me.txtUpdateTime)
        Me.grpEditStockCode.Controls.Add(Me.LblUpdateTime)
        Me.grpEditStockCode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpEditStockCode.Location = New System.Drawing.Point(0, 62)
        Me.grpEditStockCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grpEditStockCode.Name = "grpEditStockCode"
        Me.grpEditStockCode.Size = New System.Drawing.Size(1267, 492)
        Me.grpEditStockCode.TabIndex = 0
        Me.grpEditStockCode.Text = "grpEditStockCode"
        '
        'BtnNew
        '
        Me.BtnNew.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnNew.ImageOptions.Image = My.Resources.Resources.Fendaren_New
        Me.BtnNew.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnNew.Location = New System.Drawing.Point(442, 342)
        Me.BtnNew.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.Size = New System.Drawing.Size(117, 69)
        Me.BtnNew.TabIndex = 23
        Me.BtnNew.Text = "BtnNew"
        '
        'GridControl1
        '
        Me.GridControl1.Location = New System.Drawing.Point(688, 48)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(574, 439)
        Me.GridControl1.TabIndex = 22
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        Me.GridControl1.Visible = False
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gcPriceDate, Me.gcOriginalCode, Me.gcPrice, Me.gcNewCode, Me.gcPrice2})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        '
        'gcPriceDate
        '
        Me.gcPriceDate.Caption = "PriceDate"
        Me.gcPriceDate.FieldName = "PriceDate"
        Me.gcPriceDate.MinWidth = 25
        Me.gcPriceDate.Name = "gcPriceDate"
        Me.gcPriceDate.OptionsColumn.ReadOnly = True
        Me.gcPriceDate.Visible = True
        Me.gcPriceDate.VisibleIndex = 0
        Me.gcPriceDate.Width = 94
        '
        'gcOriginalCode
        '
        Me.gcOriginalCode.Caption = "OriginalCode"
        Me.gcOriginalCode.FieldName = "oldStockCode"
        Me.gcOriginalCode.MinWidth = 25
        Me.gcOriginalCode.Name = "gcOriginalCode"
        Me.gcOriginalCode.OptionsColumn.ReadOnly = True
        Me.gcOriginalCode.Visible = True
        Me.gcOriginalCode.VisibleIndex = 1
        Me.gcOriginalCode.Width = 94
        '
        'gcPrice
        '
        Me.gcPrice.Caption = "Price"
        Me.gcPrice.FieldName = "oldPrice"
        Me.gcPrice.MinWidth = 25
        Me.gcPrice.Name = "gcPrice"
        Me.gcPrice.OptionsColumn.ReadOnly = True
        Me.gcPrice.Visible = True
        Me.gcPrice.VisibleIndex = 2
        Me.gcPrice.Width = 94
        '
        'gcNewCode
        '
        Me.gcNewCode.Caption = "NewCode"
        Me.gcNewCode.FieldName = "newStockCode"
        Me.gcNewCode.MinWidth = 25
        Me.gcNewCode.Name = "gcNewCode"
        Me.gcNewCode.OptionsColumn.ReadOnly = True
        Me.gcNewCode.Visible = True
        Me.gcNewCode.VisibleIndex = 3
        Me.gcNewCode.Width = 94
        '
        'gcPrice2
        '
        Me.gcPrice2.Caption = "Price"
        Me.gcPrice2.FieldName = "newPrice"
        Me.gcPrice2.MinWidth = 25
        Me.gcPrice2.Name = "gcPrice2"
        Me.gcPrice2.OptionsColumn.ReadOnly = True
        Me.gcPrice2.Visible = True
        Me.gcPrice2.VisibleIndex = 4
        Me.gcPrice2.Width = 94
        '
        'BtnSave
        '
        Me.BtnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnSave.ImageOptions.Image = CType(resources.GetObject("BtnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnSave.Location = New System.Drawing.Point(565, 342)
        Me.BtnSave.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(117, 69)
        Me.BtnSave.TabIndex = 16
        Me.BtnSave.Text = "BtnSave"
        '
        'BtnEdit
        '
        Me.BtnEdit.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnEdit.ImageOptions.Image = CType(resources.GetObject("BtnEdit.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnEdit.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnEdit.Location = New System.Drawing.Point(565, 342)
        Me.BtnEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnEdit.Name = "BtnEdit"
        Me.BtnEdit.Size = New System.Drawing.Size(117, 69)
        Me.BtnEdit.TabIndex = 18
        Me.BtnEdit.Text = "Edit"
        Me.BtnEdit.Visible = False
        '
        'txtUpdateBy
        '
        Me.txtUpdateBy.Location = New System.Drawing.Point(162, 386)
        Me.txtUpdateBy.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtUpdateBy.Name = "txtUpdateBy"
        Me.txtUpdateBy.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtUpdateBy.Properties.Appearance.Options.UseBackColor = True
        Me.txtUpdateBy.Size = New System.Drawing.Size(146, 22)
        Me.txtUpdateBy.TabIndex = 17
        '
        'LblUpdateBy
        '
        Me.LblUpdateBy.Location = New System.Drawing.Point(48, 390)
        Me.LblUpdateBy.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblUpdateBy.Name = "LblUpdateBy"
        Me.LblUpdateBy.Size = New System.Drawing.Size(69, 16)
        Me.LblUpdateBy.TabIndex = 16
        Me.LblUpdateBy.Text = "LblUpdateBy"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.txtOriginalDescription)
        Me.PanelControl1.Controls.Add(Me.txtOriginalStockName)
        Me.PanelControl1.Controls.Add(Me.LblOriginalStockDescription)
        Me.PanelControl1.Controls.Add(Me.LblOriginalStockName)
        Me.PanelControl1.Controls.Add(Me.LblOriginalStockCode)
        Me.PanelControl1.Controls.Add(Me.txtOriginalStockCode)
        Me.PanelControl1.Controls.Add(Me.txtStockCode)
        Me.PanelControl1.Controls.Add(Me.txtProductType)
        Me.PanelControl1.Controls.Add(Me.LblProductType)
        Me.PanelControl1.Controls.Add(Me.LblStockCode)
        Me.PanelControl1.Controls.Add(Me.cmbStockCode)
        Me.PanelControl1.Controls.Add(Me.txtStockName)
        Me.PanelControl1.Controls.Add(Me.LblStockName)
        Me.PanelControl1.Controls.Add(Me.txtDescription)
        Me.PanelControl1.Controls.Add(Me.LblDescription)
        Me.PanelControl1.Location = New System.Drawing.Point(24, 48)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(657, 249)
        Me.PanelControl1.TabIndex = 21
        '
        'txtOriginalDescription
        '
        Me.txtOriginalDescription.Location = New System.Drawing.Point(261, 159)
        Me.txtOriginalDescription.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtOriginalDescription.Name = "txtOriginalDescription"
        Me.txtOriginalDescription.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.txtOriginalDescription.Properties.Appearance.ForeColor = System.Drawing.Color.DarkGray
        Me.txtOriginalDescription.Properties.Appearance.Options.UseBackColor = True
        Me.txtOriginalDescription.Properties.Appearance.Options.UseForeColor = True
        Me.txtOriginalDescription.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtOriginalDescription.Size = New System.Drawing.Size(372, 20)
        Me.txtOriginalDescription.TabIndex = 18
        Me.txtOriginalDescription.Visible = False
        '
        'txtOriginalStockName
        '
        Me.txtOriginalStockName.Location = New System.Drawing.Point(260, 101)
        Me.txtOriginalStockName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtOriginalStockName.Name = "txtOriginalStockName"
        Me.txtOriginalStockName.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.txtOriginalStockName.Properties.Appearance.ForeColor = System.Drawing.Color.DarkGray
        Me.txtOriginalStockName.Properties.Appearance.Options.UseBackColor = True
        Me.txtOriginalStockName.Properties.Appearance.Options.UseForeColor = True
        Me.txtOriginalStockName.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtOriginalStockName.Size = New System.Drawing.Size(198, 20)
        Me.txtOriginalStockName.TabIndex = 17
        Me.txtOriginalStockName.Visible = False
        '
        'LblOriginalStockDescription
        '
        Me.LblOriginalStockDescription.Appearance.ForeColor = System.Drawing.Color.DarkGray
        Me.LblOriginalStockDescription.Appearance.Options.UseForeColor = True
        Me.LblOriginalStockDescription.Location = New System.Drawing.Point(138, 161)
        Me.LblOriginalStockDescription.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblOriginalStockDescription.Name = "LblOriginalStockDescription"
        Me.LblOriginalStockDescription.Size = New System.Drawing.Size(154, 16)
        Me.LblOriginalStockDescription.TabIndex = 16
        Me.LblOriginalStockDescription.Text = "LblOriginalStockDescription"
        Me.LblOriginalStockDescription.Visible = False
        '
        'LblOriginalStockName
        '
        Me.LblOriginalStockName.Appearance.ForeColor = System.Drawing.Color.DarkGray
        Me.LblOriginalStockName.Appearance.Options.UseForeColor = True
        Me.LblOriginalStockName.Location = New System.Drawing.Point(138, 103)
        Me.LblOriginalStockName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblOriginalStockName.Name = "LblOriginalStockName"
        Me.LblOriginalStockName.Size = New System.Drawing.Size(124, 16)
        Me.LblOriginalStockName.TabIndex = 15
        Me.LblOriginalStockName.Text = "LblOriginalStockName"
        Me.LblOriginalStockName.Visible = False
        '
        'LblOriginalStockCode
        '
        Me.LblOriginalStockCode.Appearance.ForeColor = System.Drawing.Color.DarkGray
        Me.LblOriginalStockCode.Appearance.Options.UseForeColor = True
        Me.LblOriginalStockCode.Location = New System.Drawing.Point(138, 46)
        Me.LblOriginalStockCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblOriginalStockCode.Name = "LblOriginalStockCode"
        Me.LblOriginalStockCode.Size = New System.Drawing.Size(120, 16)
        Me.LblOriginalStockCode.TabIndex = 14
        Me.LblOriginalStockCode.Text = "LblOriginalStockCode"
        Me.LblOriginalStockCode.Visible = False
        '
        'txtOriginalStockCode
        '
        Me.txtOriginalStockCode.Location = New System.Drawing.Point(261, 43)
        Me.txtOriginalStockCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtOriginalStockCode.Name = "txtOriginalStockCode"
        Me.txtOriginalStockCode.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.txtOriginalStockCode.Properties.Appearance.ForeColor = System.Drawing.Color.DarkGray
        Me.txtOriginalStockCode.Properties.Appearance.Options.UseBackColor = True
        Me.txtOriginalStockCode.Properties.Appearance.Options.UseForeColor = True
        Me.txtOriginalStockCode.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtOriginalStockCode.Size = New System.Drawing.Size(162, 20)
        Me.txtOriginalStockCode.TabIndex = 13
        Me.txtOriginalStockCode.Visible = False
        '
        'txtStockCode
        '
        Me.txtStockCode.Location = New System.Drawing.Point(138, 15)
        Me.txtStockCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtStockCode.Name = "txtStockCode"
        Me.txtStockCode.Properties.Appearance.BackColor = System.Drawing.Color.LightSteelBlue
        Me.txtStockCode.Properties.Appearance.Options.UseBackColor = True
        Me.txtStockCode.Size = New System.Drawing.Size(285, 22)
        Me.txtStockCode.TabIndex = 12
        Me.txtStockCode.Visible = False
        '
        'txtProductType
        '
        Me.txtProductType.Location = New System.Drawing.Point(138, 188)
        Me.txtProductType.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtProductType.Name = "txtProductType"
        Me.txtProductType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtProductType.Properties.Appearance.Options.UseBackColor = True
        Me.txtProductType.Size = New System.Drawing.Size(285, 22)
        Me.txtProductType.TabIndex = 11
        '
        'LblProductType
        '
        Me.LblProductType.Location = New System.Drawing.Point(23, 192)
        Me.LblProductType.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblProductType.Name = "LblProductType"
        Me.LblProductType.Size = New System.Drawing.Size(87, 16)
        Me.LblProductType.TabIndex = 10
        Me.LblProductType.Text = "LblProductType"
        '
        'LblStockCode
        '
        Me.LblStockCode.Location = New System.Drawing.Point(23, 18)
        Me.LblStockCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblStockCode.Name = "LblStockCode"
        Me.LblStockCode.Size = New System.Drawing.Size(76, 16)
        Me.LblStockCode.TabIndex = 4
        Me.LblStockCode.Text = "LblStockCode"
        '
        'cmbStockCode
        '
        Me.cmbStockCode.EditValue = "<Null>"
        Me.cmbStockCode.Location = New System.Drawing.Point(138, 15)
        Me.cmbStockCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbStockCode.Name = "cmbStockCode"
        Me.cmbStockCode.Properties.Appearance.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmbStockCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbStockCode.Properties.DropDownRows = 8
        Me.cmbStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbStockCode.Properties.HotTrackItems = False
        Me.cmbStockCode.Properties.NullText = ""
        Me.cmbStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbStockCode.Size = New System.Drawing.Size(285, 22)
        Me.cmbStockCode.TabIndex = 5
        '
        'txtStockName
        '
        Me.txtStockName.Enabled = False
        Me.txtStockName.Location = New System.Drawing.Point(138, 73)
        Me.txtStockName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtStockName.Name = "txtStockName"
        Me.txtStockName.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtStockName.Properties.Appearance.Options.UseBackColor = True
        Me.txtStockName.Size = New System.Drawing.Size(321, 22)
        Me.txtStockName.TabIndex = 9
        '
        'LblStockName
        '
        Me.LblStockName.Location = New System.Drawing.Point(23, 76)
        Me.LblStockName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblStockName.Name = "LblStockName"
        Me.LblStockName.Size = New System.Drawing.Size(80, 16)
        Me.LblStockName.TabIndex = 6
        Me.LblStockName.Text = "LblStockName"
        '
        'txtDescription
        '
        Me.txtDescription.Enabled = False
        Me.txtDescription.Location = New System.Drawing.Point(138, 130)
        Me.txtDescription.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtDescription.Properties.Appearance.Options.UseBackColor = True
        Me.txtDescription.Size = New System.Drawing.Size(496, 22)
        Me.txtDescription.TabIndex = 8
        '
        'LblDescription
        '
        Me.LblDescription.Location = New System.Drawing.Point(23, 134)
        Me.LblDescription.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblDescription.Name = "LblDescription"
        Me.LblDescription.Size = New System.Drawing.Size(79, 16)
        Me.LblDescription.TabIndex = 7
        Me.LblDescription.Text = "LblDescription"
        '
        'txtUpdateDate
        '
        Me.txtUpdateDate.Location = New System.Drawing.Point(162, 322)
        Me.txtUpdateDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtUpdateDate.Name = "txtUpdateDate"
        Me.txtUpdateDate.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtUpdateDate.Properties.Appearance.Options.UseBackColor = True
        Me.txtUpdateDate.Size = New System.Drawing.Size(146, 22)
        Me.txtUpdateDate.TabIndex = 15
        '
        'LblUpdateDate
        '
        Me.LblUpdateDate.Location = New System.Drawing.Point(48, 326)
        Me.LblUpdateDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblUpdateDate.Name = "LblUpdateDate"
        Me.LblUpdateDate.Size = New System.Drawing.Size(82, 16)
        Me.LblUpdateDate.TabIndex = 12
        Me.LblUpdateDate.Text = "LblUpdateDate"
        '
        'txtUpdateTime
        '
        Me.txtUpdateTime.Location = New System.Drawing.Point(162, 354)
        Me.txtUpdateTime.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtUpdateTime.Name = "txtUpdateTime"
        Me.txtUpdateTime.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtUpdateTime.Properties.Appearance.Options.UseBackColor = True
        Me.txtUpdateTime.Size = New System.Drawing.Size(146, 22)
        Me.txtUpdateTime.TabIndex = 14
        '
        'LblUpdateTime
        '
        Me.LblUpdateTime.Location = New System.Drawing.Point(48, 358)
        Me.LblUpdateTime.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblUpdateTime.Name = "LblUpdateTime"
        Me.LblUpdateTime.Size = New System.Drawing.Size(85, 16)
        Me.LblUpdateTime.TabIndex = 13
        Me.LblUpdateTime.Text = "LblUpdateTime"
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(1267, 62)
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
        Me.PicHeader.EditValue = My.Resources.Resources.EquityEntry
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
        'UCRPEditStockCode
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.grpEditStockCode)
        Me.Controls.Add(Me.PnHeader)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "UCRPEditStockCode"
        Me.Size = New System.Drawing.Size(1267, 554)
        CType(Me.grpEditStockCode, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpEditStockCode.ResumeLayout(False)
        Me.grpEditStockCode.PerformLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUpdateBy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.txtOriginalDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOriginalStockName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOriginalStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtProductType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStockName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUpdateDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUpdateTime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents grpEditStockCode As DevExpress.XtraEditors.GroupControl
    Friend WithEvents cmbStockCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblStockCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtStockName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDescription As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblDescription As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblStockName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtUpdateBy As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblUpdateBy As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtUpdateDate As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblUpdateDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtUpdateTime As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblUpdateTime As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtProductType As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblProductType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BtnEdit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtStockCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblOriginalStockCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtOriginalStockCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblOriginalStockName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtOriginalDescription As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtOriginalStockName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblOriginalStockDescription As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gcPriceDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcOriginalCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcNewCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcPrice2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BtnNew As DevExpress.XtraEditors.SimpleButton
End Class
