<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class UcRPGLChartSdf
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRPGLChartSdf))
        Me.GcGLChartDetail = New DevExpress.XtraEditors.GroupControl()
        Me.LblGLCategory = New DevExpress.XtraEditors.LabelControl()
        Me.CMBGLCat = New FendarenControls.FendarenLookUpEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnNew = New DevExpress.XtraEditors.SimpleButton()
        Me.btnEdit = New DevExpress.XtraEditors.SimpleButton()
        Me.txtGLCode = New DevExpress.XtraEditors.TextEdit()
        Me.CMBTrialBal = New FendarenControls.FendarenLookUpEdit()
        Me.rgrpValuationGL = New DevExpress.XtraEditors.RadioGroup()
        Me.lblFRG2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblFRG1 = New DevExpress.XtraEditors.LabelControl()
        Me.lblFRG = New DevExpress.XtraEditors.LabelControl()
        Me.lblTrialBalanceType = New DevExpress.XtraEditors.LabelControl()
        Me.lblValuationGL = New DevExpress.XtraEditors.LabelControl()
        Me.lblGLCodeDescription = New DevExpress.XtraEditors.LabelControl()
        Me.lblMapGL = New DevExpress.XtraEditors.LabelControl()
        Me.lblExpensesFlag = New DevExpress.XtraEditors.LabelControl()
        Me.lblBlockGLCode = New DevExpress.XtraEditors.LabelControl()
        Me.lblCashFlag = New DevExpress.XtraEditors.LabelControl()
        Me.LblGLCode = New DevExpress.XtraEditors.LabelControl()
        Me.CMBExpensesFlag = New FendarenControls.FendarenLookUpEdit()
        Me.chkBlock = New DevExpress.XtraEditors.CheckEdit()
        Me.txtGLCDes = New DevExpress.XtraEditors.TextEdit()
        Me.txtMapGL = New DevExpress.XtraEditors.TextEdit()
        Me.CMBFRG2 = New FendarenControls.FendarenLookUpEdit()
        Me.CMBFRG1 = New FendarenControls.FendarenLookUpEdit()
        Me.CMBFRG = New FendarenControls.FendarenLookUpEdit()
        Me.CMBCashFlag = New FendarenControls.FendarenLookUpEdit()
        Me.CMBGLCode = New FendarenControls.FendarenLookUpEdit()
        Me.dvpSave = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        CType(Me.GcGLChartDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GcGLChartDetail.SuspendLayout()
        CType(Me.CMBGLCat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.txtGLCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CMBTrialBal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rgrpValuationGL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CMBExpensesFlag.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBlock.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGLCDes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMapGL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CMBFRG2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CMBFRG1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CMBFRG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CMBCashFlag.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CMBGLCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpSave, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GcGLChartDetail
        '
        Me.GcGLChartDetail.Controls.Add(Me.LblGLCategory)
        Me.GcGLChartDetail.Controls.Add(Me.CMBGLCat)
        Me.GcGLChartDetail.Controls.Add(Me.PanelControl1)
        Me.GcGLChartDetail.Controls.Add(Me.txtGLCode)
        Me.GcGLChartDetail.Controls.Add(Me.CMBTrialBal)
        Me.GcGLChartDetail.Controls.Add(Me.rgrpValuationGL)
        Me.GcGLChartDetail.Controls.Add(Me.lblFRG2)
        Me.GcGLChartDetail.Controls.Add(Me.lblFRG1)
        Me.GcGLChartDetail.Controls.Add(Me.lblFRG)
        Me.GcGLChartDetail.Controls.Add(Me.lblTrialBalanceType)
        Me.GcGLChartDetail.Controls.Add(Me.lblValuationGL)
        Me.GcGLChartDetail.Controls.Add(Me.lblGLCodeDescription)
        Me.GcGLChartDetail.Controls.Add(Me.lblMapGL)
        Me.GcGLChartDetail.Controls.Add(Me.lblExpensesFlag)
        Me.GcGLChartDetail.Controls.Add(Me.lblBlockGLCode)
        Me.GcGLChartDetail.Controls.Add(Me.lblCashFlag)
        Me.GcGLChartDetail.Controls.Add(Me.LblGLCode)
        Me.GcGLChartDetail.Controls.Add(Me.CMBExpensesFlag)
        Me.GcGLChartDetail.Controls.Add(Me.chkBlock)
        Me.GcGLChartDetail.Controls.Add(Me.txtGLCDes)
        Me.GcGLChartDetail.Controls.Add(Me.txtMapGL)
        Me.GcGLChartDetail.Controls.Add(Me.CMBFRG2)
        Me.GcGLChartDetail.Controls.Add(Me.CMBFRG1)
        Me.GcGLChartDetail.Controls.Add(Me.CMBFRG)
        Me.GcGLChartDetail.Controls.Add(Me.CMBCashFlag)
        Me.GcGLChartDetail.Controls.Add(Me.CMBGLCode)
        Me.GcGLChartDetail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GcGLChartDetail.Location = New System.Drawing.Point(0, 50)
        Me.GcGLChartDetail.Name = "GcGLChartDetail"
        Me.GcGLChartDetail.Size = New System.Drawing.Size(581, 471)
        Me.GcGLChartDetail.TabIndex = 63
        Me.GcGLChartDetail.Text = "GcGLChartDetail"
        '
        'LblGLCategory
        '
        Me.LblGLCategory.Location = New System.Drawing.Point(37, 39)
        Me.LblGLCategory.Name = "LblGLCategory"
        Me.LblGLCategory.Size = New System.Drawing.Size(70, 13)
        Me.LblGLCategory.TabIndex = 75
        Me.LblGLCategory.Text = "LblGLCategory"
        '
        'CMBGLCat
        '
        Me.CMBGLCat.Enabled = False
        Me.CMBGLCat.Location = New System.Drawing.Point(208, 36)
        Me.CMBGLCat.Name = "CMBGLCat"
        Me.CMBGLCat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CMBGLCat.Properties.DropDownRows = 8
        Me.CMBGLCat.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CMBGLCat.Properties.HotTrackItems = False
        Me.CMBGLCat.Properties.NullText = ""
        Me.CMBGLCat.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CMBGLCat.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CMBGLCat.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CMBGLCat.Size = New System.Drawing.Size(192, 20)
        Me.CMBGLCat.TabIndex = 74
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.PanelControl2)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(2, 402)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(577, 67)
        Me.PanelControl1.TabIndex = 73
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.btnSave)
        Me.PanelControl2.Controls.Add(Me.btnCancel)
        Me.PanelControl2.Controls.Add(Me.btnNew)
        Me.PanelControl2.Controls.Add(Me.btnEdit)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl2.Location = New System.Drawing.Point(72, 2)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(503, 63)
        Me.PanelControl2.TabIndex = 73
        '
        'btnSave
        '
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSave.ImageOptions.Image = CType(resources.GetObject("btnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSave.Location = New System.Drawing.Point(147, 0)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(89, 63)
        Me.btnSave.TabIndex = 66
        Me.btnSave.Text = "btnSave"
        Me.btnSave.Visible = False
        '
        'btnCancel
        '
        Me.btnCancel.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnCancel.ImageOptions.Image = CType(resources.GetObject("btnCancel.ImageOptions.Image"), System.Drawing.Image)
        Me.btnCancel.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnCancel.Location = New System.Drawing.Point(236, 0)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(89, 63)
        Me.btnCancel.TabIndex = 65
        Me.btnCancel.Text = "btnCancel"
        Me.btnCancel.Visible = False
        '
        'btnNew
        '
        Me.btnNew.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnNew.ImageOptions.Image = CType(resources.GetObject("btnNew.ImageOptions.Image"), System.Drawing.Image)
        Me.btnNew.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnNew.Location = New System.Drawing.Point(325, 0)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(89, 63)
        Me.btnNew.TabIndex = 63
        Me.btnNew.Text = "btnNew"
        '
        'btnEdit
        '
        Me.btnEdit.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnEdit.ImageOptions.Image = CType(resources.GetObject("btnEdit.ImageOptions.Image"), System.Drawing.Image)
        Me.btnEdit.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnEdit.Location = New System.Drawing.Point(414, 0)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(89, 63)
        Me.btnEdit.TabIndex = 64
        Me.btnEdit.Text = "btnEdit"
        '
        'txtGLCode
        '
        Me.txtGLCode.Enabled = False
        Me.txtGLCode.Location = New System.Drawing.Point(406, 62)
        Me.txtGLCode.Name = "txtGLCode"
        Me.txtGLCode.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtGLCode.Properties.MaxLength = 6
        Me.txtGLCode.Size = New System.Drawing.Size(157, 20)
        Me.txtGLCode.TabIndex = 68
        '
        'CMBTrialBal
        '
        Me.CMBTrialBal.Enabled = False
        Me.CMBTrialBal.Location = New System.Drawing.Point(208, 195)
        Me.CMBTrialBal.Name = "CMBTrialBal"
        Me.CMBTrialBal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CMBTrialBal.Properties.DropDownRows = 8
        Me.CMBTrialBal.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CMBTrialBal.Properties.HotTrackItems = False
        Me.CMBTrialBal.Properties.NullText = ""
        Me.CMBTrialBal.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CMBTrialBal.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CMBTrialBal.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CMBTrialBal.Size = New System.Drawing.Size(192, 20)
        Me.CMBTrialBal.TabIndex = 67
        '
        'rgrpValuationGL
        '
        Me.rgrpValuationGL.EditValue = False
        Me.rgrpValuationGL.Enabled = False
        Me.rgrpValuationGL.Location = New System.Drawing.Point(208, 167)
        Me.rgrpValuationGL.Name = "rgrpValuationGL"
        Me.rgrpValuationGL.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(True, "True"), New DevExpress.XtraEditors.Controls.RadioGroupItem(False, "False")})
        Me.rgrpValuationGL.Size = New System.Drawing.Size(192, 22)
        Me.rgrpValuationGL.TabIndex = 66
        '
        'lblFRG2
        '
        Me.lblFRG2.Location = New System.Drawing.Point(37, 273)
        Me.lblFRG2.Name = "lblFRG2"
        Me.lblFRG2.Size = New System.Drawing.Size(36, 13)
        Me.lblFRG2.TabIndex = 47
        Me.lblFRG2.Text = "lblFRG2"
        '
        'lblFRG1
        '
        Me.lblFRG1.Location = New System.Drawing.Point(37, 247)
        Me.lblFRG1.Name = "lblFRG1"
        Me.lblFRG1.Size = New System.Drawing.Size(36, 13)
        Me.lblFRG1.TabIndex = 46
        Me.lblFRG1.Text = "lblFRG1"
        '
        'lblFRG
        '
        Me.lblFRG.Location = New System.Drawing.Point(37, 221)
        Me.lblFRG.Name = "lblFRG"
        Me.lblFRG.Size = New System.Drawing.Size(30, 13)
        Me.lblFRG.TabIndex = 45
        Me.lblFRG.Text = "lblFRG"
        '
        'lblTrialBalanceType
        '
        Me.lblTrialBalanceType.Location = New System.Drawing.Point(37, 195)
        Me.lblTrialBalanceType.Name = "lblTrialBalanceType"
        Me.lblTrialBalanceType.Size = New System.Drawing.Size(91, 13)
        Me.lblTrialBalanceType.TabIndex = 44
        Me.lblTrialBalanceType.Text = "lblTrialBalanceType"
        '
        'lblValuationGL
        '
        Me.lblValuationGL.Location = New System.Drawing.Point(37, 169)
        Me.lblValuationGL.Name = "lblValuationGL"
        Me.lblValuationGL.Size = New System.Drawing.Size(66, 13)
        Me.lblValuationGL.TabIndex = 43
        Me.lblValuationGL.Text = "lblValuationGL"
        '
        'lblGLCodeDescription
        '
        Me.lblGLCodeDescription.Location = New System.Drawing.Point(37, 143)
        Me.lblGLCodeDescription.Name = "lblGLCodeDescription"
        Me.lblGLCodeDescription.Size = New System.Drawing.Size(100, 13)
        Me.lblGLCodeDescription.TabIndex = 42
        Me.lblGLCodeDescription.Text = "lblGLCodeDescription"
        '
        'lblMapGL
        '
        Me.lblMapGL.Location = New System.Drawing.Point(37, 117)
        Me.lblMapGL.Name = "lblMapGL"
        Me.lblMapGL.Size = New System.Drawing.Size(42, 13)
        Me.lblMapGL.TabIndex = 41
        Me.lblMapGL.Text = "lblMapGL"
        '
        'lblExpensesFlag
        '
        Me.lblExpensesFlag.Location = New System.Drawing.Point(37, 297)
        Me.lblExpensesFlag.Name = "lblExpensesFlag"
        Me.lblExpensesFlag.Size = New System.Drawing.Size(76, 13)
        Me.lblExpensesFlag.TabIndex = 40
        Me.lblExpensesFlag.Text = "lblExpensesFlag"
        '
        'lblBlockGLCode
        '
        Me.lblBlockGLCode.Location = New System.Drawing.Point(37, 323)
        Me.lblBlockGLCode.Name = "lblBlockGLCode"
        Me.lblBlockGLCode.Size = New System.Drawing.Size(71, 13)
        Me.lblBlockGLCode.TabIndex = 39
        Me.lblBlockGLCode.Text = "lblBlockGLCode"
        '
        'lblCashFlag
        '
        Me.lblCashFlag.Location = New System.Drawing.Point(37, 91)
        Me.lblCashFlag.Name = "lblCashFlag"
        Me.lblCashFlag.Size = New System.Drawing.Size(54, 13)
        Me.lblCashFlag.TabIndex = 38
        Me.lblCashFlag.Text = "lblCashFlag"
        '
        'LblGLCode
        '
        Me.LblGLCode.Location = New System.Drawing.Point(37, 65)
        Me.LblGLCode.Name = "LblGLCode"
        Me.LblGLCode.Size = New System.Drawing.Size(50, 13)
        Me.LblGLCode.TabIndex = 37
        Me.LblGLCode.Text = "LblGLCode"
        '
        'CMBExpensesFlag
        '
        Me.CMBExpensesFlag.Enabled = False
        Me.CMBExpensesFlag.Location = New System.Drawing.Point(208, 297)
        Me.CMBExpensesFlag.Name = "CMBExpensesFlag"
        Me.CMBExpensesFlag.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CMBExpensesFlag.Properties.DropDownRows = 8
        Me.CMBExpensesFlag.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CMBExpensesFlag.Properties.HotTrackItems = False
        Me.CMBExpensesFlag.Properties.NullText = ""
        Me.CMBExpensesFlag.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CMBExpensesFlag.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CMBExpensesFlag.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CMBExpensesFlag.Size = New System.Drawing.Size(192, 20)
        Me.CMBExpensesFlag.TabIndex = 36
        '
        'chkBlock
        '
        Me.chkBlock.Enabled = False
        Me.chkBlock.Location = New System.Drawing.Point(206, 323)
        Me.chkBlock.Name = "chkBlock"
        Me.chkBlock.Properties.Caption = ""
        Me.chkBlock.Properties.ValueChecked = 1
        Me.chkBlock.Properties.ValueUnchecked = 0
        Me.chkBlock.Size = New System.Drawing.Size(75, 19)
        Me.chkBlock.TabIndex = 35
        '
        'txtGLCDes
        '
        Me.txtGLCDes.Enabled = False
        Me.txtGLCDes.Location = New System.Drawing.Point(208, 140)
        Me.txtGLCDes.Name = "txtGLCDes"
        Me.txtGLCDes.Size = New System.Drawing.Size(192, 20)
        Me.txtGLCDes.TabIndex = 32
        '
        'txtMapGL
        '
        Me.txtMapGL.EditValue = ""
        Me.txtMapGL.Enabled = False
        Me.txtMapGL.Location = New System.Drawing.Point(208, 114)
        Me.txtMapGL.Name = "txtMapGL"
        Me.txtMapGL.Size = New System.Drawing.Size(192, 20)
        Me.txtMapGL.TabIndex = 31
        '
        'CMBFRG2
        '
        Me.CMBFRG2.Enabled = False
        Me.CMBFRG2.Location = New System.Drawing.Point(208, 273)
        Me.CMBFRG2.Name = "CMBFRG2"
        Me.CMBFRG2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Left)})
        Me.CMBFRG2.Properties.DropDownRows = 8
        Me.CMBFRG2.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CMBFRG2.Properties.HotTrackItems = False
        Me.CMBFRG2.Properties.NullText = ""
        Me.CMBFRG2.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CMBFRG2.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CMBFRG2.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CMBFRG2.Size = New System.Drawing.Size(192, 20)
        Me.CMBFRG2.TabIndex = 30
        '
        'CMBFRG1
        '
        Me.CMBFRG1.Enabled = False
        Me.CMBFRG1.Location = New System.Drawing.Point(208, 247)
        Me.CMBFRG1.Name = "CMBFRG1"
        Me.CMBFRG1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Left)})
        Me.CMBFRG1.Properties.DropDownRows = 8
        Me.CMBFRG1.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CMBFRG1.Properties.HotTrackItems = False
        Me.CMBFRG1.Properties.NullText = ""
        Me.CMBFRG1.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CMBFRG1.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CMBFRG1.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CMBFRG1.Size = New System.Drawing.Size(192, 20)
        Me.CMBFRG1.TabIndex = 29
        '
        'CMBFRG
        '
        Me.CMBFRG.Enabled = False
        Me.CMBFRG.Location = New System.Drawing.Point(208, 221)
        Me.CMBFRG.Name = "CMBFRG"
        Me.CMBFRG.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Left)})
        Me.CMBFRG.Properties.DropDownRows = 8
        Me.CMBFRG.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CMBFRG.Properties.HotTrackItems = False
        Me.CMBFRG.Properties.NullText = ""
        Me.CMBFRG.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CMBFRG.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CMBFRG.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CMBFRG.Size = New System.Drawing.Size(192, 20)
        Me.CMBFRG.TabIndex = 28
        '
        'CMBCashFlag
        '
        Me.CMBCashFlag.Enabled = False
        Me.CMBCashFlag.Location = New System.Drawing.Point(208, 88)
        Me.CMBCashFlag.Name = "CMBCashFlag"
        Me.CMBCashFlag.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CMBCashFlag.Properties.DropDownRows = 8
        Me.CMBCashFlag.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CMBCashFlag.Properties.HotTrackItems = False
        Me.CMBCashFlag.Properties.NullText = ""
        Me.CMBCashFlag.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CMBCashFlag.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CMBCashFlag.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CMBCashFlag.Size = New System.Drawing.Size(192, 20)
        Me.CMBCashFlag.TabIndex = 27
        '
        'CMBGLCode
        '
        Me.CMBGLCode.Enabled = False
        Me.CMBGLCode.Location = New System.Drawing.Point(208, 62)
        Me.CMBGLCode.Name = "CMBGLCode"
        Me.CMBGLCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CMBGLCode.Properties.DropDownRows = 8
        Me.CMBGLCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CMBGLCode.Properties.HotTrackItems = False
        Me.CMBGLCode.Properties.NullText = ""
        Me.CMBGLCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CMBGLCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CMBGLCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CMBGLCode.Size = New System.Drawing.Size(192, 20)
        Me.CMBGLCode.TabIndex = 26
        '
        'dvpSave
        '
        Me.dvpSave.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(581, 50)
        Me.PnHeader.TabIndex = 64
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
        Me.PicHeader.EditValue = My.Resources.Resources.GLChart
        Me.PicHeader.Location = New System.Drawing.Point(25, 5)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Size = New System.Drawing.Size(40, 40)
        Me.PicHeader.TabIndex = 0
        '
        'UcRPGLChartSdf
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GcGLChartDetail)
        Me.Controls.Add(Me.PnHeader)
        Me.Name = "UcRPGLChartSdf"
        Me.Size = New System.Drawing.Size(581, 521)
        CType(Me.GcGLChartDetail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GcGLChartDetail.ResumeLayout(False)
        Me.GcGLChartDetail.PerformLayout()
        CType(Me.CMBGLCat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.txtGLCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CMBTrialBal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rgrpValuationGL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CMBExpensesFlag.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBlock.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGLCDes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMapGL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CMBFRG2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CMBFRG1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CMBFRG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CMBCashFlag.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CMBGLCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpSave, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GcGLChartDetail As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnEdit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNew As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblFRG2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFRG1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFRG As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTrialBalanceType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblValuationGL As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblGLCodeDescription As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblMapGL As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblExpensesFlag As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblBlockGLCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCashFlag As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblGLCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CMBExpensesFlag As FendarenControls.FendarenLookUpEdit
    Friend WithEvents chkBlock As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtGLCDes As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtMapGL As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CMBFRG2 As FendarenControls.FendarenLookUpEdit
    Friend WithEvents CMBFRG1 As FendarenControls.FendarenLookUpEdit
    Friend WithEvents CMBFRG As FendarenControls.FendarenLookUpEdit
    Friend WithEvents CMBCashFlag As FendarenControls.FendarenLookUpEdit
    Friend WithEvents CMBGLCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents rgrpValuationGL As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents CMBTrialBal As FendarenControls.FendarenLookUpEdit
    Friend WithEvents txtGLCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblGLCategory As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CMBGLCat As FendarenControls.FendarenLookUpEdit
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dvpSave As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
End Class
