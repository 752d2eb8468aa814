<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcUTFUnitTransfer
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcUTFUnitTransfer))
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.grpUnitTransferDetails = New DevExpress.XtraEditors.GroupControl()
        Me.ceTransferAll = New DevExpress.XtraEditors.CheckEdit()
        Me.ceNoCost = New DevExpress.XtraEditors.CheckEdit()
        Me.lblMode = New DevExpress.XtraEditors.LabelControl()
        Me.CalcTransferFee = New DevExpress.XtraEditors.CalcEdit()
        Me.lblTransferFee = New DevExpress.XtraEditors.LabelControl()
        Me.CmbAgentTo = New FendarenControls.FendarenLookUpEdit()
        Me.lblAgentTo = New DevExpress.XtraEditors.LabelControl()
        Me.CmbAgentFrom = New FendarenControls.FendarenLookUpEdit()
        Me.lblAgentFrom = New DevExpress.XtraEditors.LabelControl()
        Me.LblAvailableValue = New DevExpress.XtraEditors.LabelControl()
        Me.LblAvailableUnit = New DevExpress.XtraEditors.LabelControl()
        Me.LblTransferID = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnReset = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.CalcValue = New DevExpress.XtraEditors.CalcEdit()
        Me.lblValue = New DevExpress.XtraEditors.LabelControl()
        Me.CalcUnit = New DevExpress.XtraEditors.CalcEdit()
        Me.lblUnits = New DevExpress.XtraEditors.LabelControl()
        Me.dtpValueDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblValueDate = New DevExpress.XtraEditors.LabelControl()
        Me.CmbFundTo = New FendarenControls.FendarenLookUpEdit()
        Me.lblFundTo = New DevExpress.XtraEditors.LabelControl()
        Me.CmbStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.CmbFundFrom = New FendarenControls.FendarenLookUpEdit()
        Me.lblFundFrom = New DevExpress.XtraEditors.LabelControl()
        Me.dtpAccDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblAccDate = New DevExpress.XtraEditors.LabelControl()
        Me.grpUnitTransferTransaction = New DevExpress.XtraEditors.GroupControl()
        Me.GCUnitTransfer = New DevExpress.XtraGrid.GridControl()
        Me.GVUnitTransfer = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.RepositoryItemButtonEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.pHeader = New System.Windows.Forms.Panel()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.LblHeaderDesc = New DevExpress.XtraEditors.LabelControl()
        Me.LblHeader = New DevExpress.XtraEditors.LabelControl()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel1.SuspendLayout()
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel2.SuspendLayout()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.grpUnitTransferDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpUnitTransferDetails.SuspendLayout()
        CType(Me.ceTransferAll.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceNoCost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcTransferFee.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbAgentTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbAgentFrom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.CalcValue.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcUnit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpValueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpValueDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbFundTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbFundFrom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpAccDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpUnitTransferTransaction, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpUnitTransferTransaction.SuspendLayout()
        CType(Me.GCUnitTransfer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GVUnitTransfer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 113)
        Me.SplitContainerControl1.Margin = New System.Windows.Forms.Padding(5)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        '
        'SplitContainerControl1.Panel1
        '
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.grpUnitTransferDetails)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.grpUnitTransferTransaction)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(2170, 1197)
        Me.SplitContainerControl1.SplitterPosition = 636
        Me.SplitContainerControl1.TabIndex = 0
        '
        'grpUnitTransferDetails
        '
        Me.grpUnitTransferDetails.Controls.Add(Me.ceTransferAll)
        Me.grpUnitTransferDetails.Controls.Add(Me.ceNoCost)
        Me.grpUnitTransferDetails.Controls.Add(Me.lblMode)
        Me.grpUnitTransferDetails.Controls.Add(Me.CalcTransferFee)
        Me.grpUnitTransferDetails.Controls.Add(Me.lblTransferFee)
        Me.grpUnitTransferDetails.Controls.Add(Me.CmbAgentTo)
        Me.grpUnitTransferDetails.Controls.Add(Me.lblAgentTo)
        Me.grpUnitTransferDetails.Controls.Add(Me.CmbAgentFrom)
        Me.grpUnitTransferDetails.Controls.Add(Me.lblAgentFrom)
        Me.grpUnitTransferDetails.Controls.Add(Me.LblAvailableValue)
        Me.grpUnitTransferDetails.Controls.Add(Me.LblAvailableUnit)
        Me.grpUnitTransferDetails.Controls.Add(Me.LblTransferID)
        Me.grpUnitTransferDetails.Controls.Add(Me.PanelControl1)
        Me.grpUnitTransferDetails.Controls.Add(Me.CalcValue)
        Me.grpUnitTransferDetails.Controls.Add(Me.lblValue)
        Me.grpUnitTransferDetails.Controls.Add(Me.CalcUnit)
        Me.grpUnitTransferDetails.Controls.Add(Me.lblUnits)
        Me.grpUnitTransferDetails.Controls.Add(Me.dtpValueDate)
        Me.grpUnitTransferDetails.Controls.Add(Me.lblValueDate)
        Me.grpUnitTransferDetails.Controls.Add(Me.CmbFundTo)
        Me.grpUnitTransferDetails.Controls.Add(Me.lblFundTo)
        Me.grpUnitTransferDetails.Controls.Add(Me.CmbStockCode)
        Me.grpUnitTransferDetails.Controls.Add(Me.lblStockCode)
        Me.grpUnitTransferDetails.Controls.Add(Me.CmbFundFrom)
        Me.grpUnitTransferDetails.Controls.Add(Me.lblFundFrom)
        Me.grpUnitTransferDetails.Controls.Add(Me.dtpAccDate)
        Me.grpUnitTransferDetails.Controls.Add(Me.lblAccDate)
        Me.grpUnitTransferDetails.Dock = System.Windows.Forms.DockStyle.Left
        Me.grpUnitTransferDetails.Location = New System.Drawing.Point(0, 0)
        Me.grpUnitTransferDetails.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.grpUnitTransferDetails.Name = "grpUnitTransferDetails"
        Me.grpUnitTransferDetails.Size = New System.Drawing.Size(612, 1197)
        Me.grpUnitTransferDetails.TabIndex = 10
        Me.grpUnitTransferDetails.Text = "grpUnitTransferDetails"
        '
        'ceTransferAll
        '
        Me.ceTransferAll.Location = New System.Drawing.Point(41, 567)
        Me.ceTransferAll.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.ceTransferAll.Name = "ceTransferAll"
        Me.ceTransferAll.Properties.Caption = "strTransferAll"
        Me.ceTransferAll.Size = New System.Drawing.Size(190, 36)
        ToolTipTitleItem1.Text = "Without Cost?"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Uncheck - With Cost" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Check - Without Cost"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.ceTransferAll.SuperTip = SuperToolTip1
        Me.ceTransferAll.TabIndex = 62
        '
        'ceNoCost
        '
        Me.ceNoCost.Location = New System.Drawing.Point(43, 770)
        Me.ceNoCost.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.ceNoCost.Name = "ceNoCost"
        Me.ceNoCost.Properties.Caption = "strWithoutCost"
        Me.ceNoCost.Size = New System.Drawing.Size(190, 36)
        ToolTipTitleItem2.Text = "Without Cost?"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Uncheck - With Cost" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Check - Without Cost"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.ceNoCost.SuperTip = SuperToolTip2
        Me.ceNoCost.TabIndex = 5
        '
        'lblMode
        '
        Me.lblMode.Appearance.Font = New System.Drawing.Font("Tahoma", 15.0!)
        Me.lblMode.Appearance.Options.UseFont = True
        Me.lblMode.Location = New System.Drawing.Point(43, 64)
        Me.lblMode.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.lblMode.Name = "lblMode"
        Me.lblMode.Size = New System.Drawing.Size(136, 48)
        Me.lblMode.TabIndex = 61
        Me.lblMode.Text = "lblMode"
        Me.lblMode.Visible = False
        '
        'CalcTransferFee
        '
        Me.CalcTransferFee.Location = New System.Drawing.Point(187, 689)
        Me.CalcTransferFee.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.CalcTransferFee.Name = "CalcTransferFee"
        Me.CalcTransferFee.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcTransferFee.Size = New System.Drawing.Size(221, 40)
        Me.CalcTransferFee.TabIndex = 59
        '
        'lblTransferFee
        '
        Me.lblTransferFee.Location = New System.Drawing.Point(41, 696)
        Me.lblTransferFee.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.lblTransferFee.Name = "lblTransferFee"
        Me.lblTransferFee.Size = New System.Drawing.Size(133, 25)
        Me.lblTransferFee.TabIndex = 60
        Me.lblTransferFee.Text = "lblTransferFee"
        '
        'CmbAgentTo
        '
        Me.CmbAgentTo.Enabled = False
        Me.CmbAgentTo.Location = New System.Drawing.Point(187, 375)
        Me.CmbAgentTo.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.CmbAgentTo.Name = "CmbAgentTo"
        Me.CmbAgentTo.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbAgentTo.Properties.Appearance.Options.UseBackColor = True
        Me.CmbAgentTo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CmbAgentTo.Properties.DropDownRows = 8
        Me.CmbAgentTo.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbAgentTo.Properties.HotTrackItems = False
        Me.CmbAgentTo.Properties.NullText = ""
        Me.CmbAgentTo.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbAgentTo.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.DoubleClick
        Me.CmbAgentTo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbAgentTo.Size = New System.Drawing.Size(221, 40)
        Me.CmbAgentTo.TabIndex = 4
        '
        'lblAgentTo
        '
        Me.lblAgentTo.Location = New System.Drawing.Point(43, 381)
        Me.lblAgentTo.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.lblAgentTo.Name = "lblAgentTo"
        Me.lblAgentTo.Size = New System.Drawing.Size(100, 25)
        Me.lblAgentTo.TabIndex = 58
        Me.lblAgentTo.Text = "lblAgentTo"
        '
        'CmbAgentFrom
        '
        Me.CmbAgentFrom.Enabled = False
        Me.CmbAgentFrom.Location = New System.Drawing.Point(187, 261)
        Me.CmbAgentFrom.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.CmbAgentFrom.Name = "CmbAgentFrom"
        Me.CmbAgentFrom.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbAgentFrom.Properties.Appearance.Options.UseBackColor = True
        Me.CmbAgentFrom.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CmbAgentFrom.Properties.DropDownRows = 8
        Me.CmbAgentFrom.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbAgentFrom.Properties.HotTrackItems = False
        Me.CmbAgentFrom.Properties.NullText = ""
        Me.CmbAgentFrom.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbAgentFrom.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.DoubleClick
        Me.CmbAgentFrom.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbAgentFrom.Size = New System.Drawing.Size(221, 40)
        Me.CmbAgentFrom.TabIndex = 2
        '
        'lblAgentFrom
        '
        Me.lblAgentFrom.Location = New System.Drawing.Point(43, 266)
        Me.lblAgentFrom.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.lblAgentFrom.Name = "lblAgentFrom"
        Me.lblAgentFrom.Size = New System.Drawing.Size(125, 25)
        Me.lblAgentFrom.TabIndex = 56
        Me.lblAgentFrom.Text = "lblAgentFrom"
        '
        'LblAvailableValue
        '
        Me.LblAvailableValue.Appearance.ForeColor = System.Drawing.Color.LimeGreen
        Me.LblAvailableValue.Appearance.Options.UseForeColor = True
        Me.LblAvailableValue.Location = New System.Drawing.Point(282, 969)
        Me.LblAvailableValue.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.LblAvailableValue.Name = "LblAvailableValue"
        Me.LblAvailableValue.Size = New System.Drawing.Size(162, 25)
        Me.LblAvailableValue.TabIndex = 55
        Me.LblAvailableValue.Text = "LblAvailableValue"
        Me.LblAvailableValue.Visible = False
        '
        'LblAvailableUnit
        '
        Me.LblAvailableUnit.Appearance.ForeColor = System.Drawing.Color.LimeGreen
        Me.LblAvailableUnit.Appearance.Options.UseForeColor = True
        Me.LblAvailableUnit.Location = New System.Drawing.Point(189, 652)
        Me.LblAvailableUnit.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.LblAvailableUnit.Name = "LblAvailableUnit"
        Me.LblAvailableUnit.Size = New System.Drawing.Size(148, 25)
        Me.LblAvailableUnit.TabIndex = 54
        Me.LblAvailableUnit.Text = "LblAvailableUnit"
        '
        'LblTransferID
        '
        Me.LblTransferID.Location = New System.Drawing.Point(31, 925)
        Me.LblTransferID.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.LblTransferID.Name = "LblTransferID"
        Me.LblTransferID.Size = New System.Drawing.Size(122, 25)
        Me.LblTransferID.TabIndex = 51
        Me.LblTransferID.Text = "lblTransferID"
        Me.LblTransferID.Visible = False
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.btnReset)
        Me.PanelControl1.Controls.Add(Me.BtnSave)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(3, 1060)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(606, 134)
        Me.PanelControl1.TabIndex = 50
        '
        'btnReset
        '
        Me.btnReset.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnReset.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnReset.ImageOptions.SvgImage = CType(resources.GetObject("btnReset.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnReset.Location = New System.Drawing.Point(-1, 0)
        Me.btnReset.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(302, 134)
        ToolTipTitleItem3.Text = "Reset"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Click to Reset the Screen"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.btnReset.SuperTip = SuperToolTip3
        Me.btnReset.TabIndex = 10
        Me.btnReset.Text = "btnReset"
        '
        'BtnSave
        '
        Me.BtnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnSave.ImageOptions.SvgImage = CType(resources.GetObject("BtnSave.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BtnSave.Location = New System.Drawing.Point(301, 0)
        Me.BtnSave.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(305, 134)
        Me.BtnSave.TabIndex = 9
        Me.BtnSave.Text = "btnSave"
        '
        'CalcValue
        '
        Me.CalcValue.Enabled = False
        Me.CalcValue.Location = New System.Drawing.Point(31, 962)
        Me.CalcValue.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.CalcValue.Name = "CalcValue"
        Me.CalcValue.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcValue.Size = New System.Drawing.Size(221, 40)
        Me.CalcValue.TabIndex = 8
        Me.CalcValue.Visible = False
        '
        'lblValue
        '
        Me.lblValue.Location = New System.Drawing.Point(31, 1014)
        Me.lblValue.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.lblValue.Name = "lblValue"
        Me.lblValue.Size = New System.Drawing.Size(74, 25)
        Me.lblValue.TabIndex = 41
        Me.lblValue.Text = "lblValue"
        Me.lblValue.Visible = False
        '
        'CalcUnit
        '
        Me.CalcUnit.Location = New System.Drawing.Point(187, 611)
        Me.CalcUnit.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.CalcUnit.Name = "CalcUnit"
        Me.CalcUnit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcUnit.Properties.DisplayFormat.FormatString = "#,##0.0000;(#,##0.0000);0.0000"
        Me.CalcUnit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcUnit.Size = New System.Drawing.Size(221, 40)
        Me.CalcUnit.TabIndex = 7
        '
        'lblUnits
        '
        Me.lblUnits.Location = New System.Drawing.Point(43, 617)
        Me.lblUnits.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.lblUnits.Name = "lblUnits"
        Me.lblUnits.Size = New System.Drawing.Size(69, 25)
        Me.lblUnits.TabIndex = 39
        Me.lblUnits.Text = "lblUnits"
        '
        'dtpValueDate
        '
        Me.dtpValueDate.EditValue = Nothing
        Me.dtpValueDate.EnterMoveNextControl = True
        Me.dtpValueDate.Location = New System.Drawing.Point(187, 483)
        Me.dtpValueDate.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.dtpValueDate.Name = "dtpValueDate"
        Me.dtpValueDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpValueDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpValueDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpValueDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpValueDate.Size = New System.Drawing.Size(221, 40)
        Me.dtpValueDate.TabIndex = 6
        Me.dtpValueDate.ToolTip = "All the Transaction greater than this date will be downloaded"
        '
        'lblValueDate
        '
        Me.lblValueDate.Location = New System.Drawing.Point(43, 489)
        Me.lblValueDate.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.lblValueDate.Name = "lblValueDate"
        Me.lblValueDate.Size = New System.Drawing.Size(117, 25)
        Me.lblValueDate.TabIndex = 37
        Me.lblValueDate.Text = "lblValueDate"
        '
        'CmbFundTo
        '
        Me.CmbFundTo.Location = New System.Drawing.Point(187, 328)
        Me.CmbFundTo.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.CmbFundTo.Name = "CmbFundTo"
        Me.CmbFundTo.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbFundTo.Properties.Appearance.Options.UseBackColor = True
        Me.CmbFundTo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CmbFundTo.Properties.DropDownRows = 8
        Me.CmbFundTo.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbFundTo.Properties.HotTrackItems = False
        Me.CmbFundTo.Properties.NullText = ""
        Me.CmbFundTo.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbFundTo.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.DoubleClick
        Me.CmbFundTo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbFundTo.Size = New System.Drawing.Size(221, 40)
        Me.CmbFundTo.TabIndex = 3
        '
        'lblFundTo
        '
        Me.lblFundTo.Location = New System.Drawing.Point(43, 334)
        Me.lblFundTo.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.lblFundTo.Name = "lblFundTo"
        Me.lblFundTo.Size = New System.Drawing.Size(92, 25)
        Me.lblFundTo.TabIndex = 35
        Me.lblFundTo.Text = "lblFundTo"
        '
        'CmbStockCode
        '
        Me.CmbStockCode.Location = New System.Drawing.Point(187, 153)
        Me.CmbStockCode.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.CmbStockCode.Name = "CmbStockCode"
        Me.CmbStockCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbStockCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CmbStockCode.Properties.DropDownRows = 8
        Me.CmbStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbStockCode.Properties.HotTrackItems = False
        Me.CmbStockCode.Properties.NullText = ""
        Me.CmbStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.DoubleClick
        Me.CmbStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbStockCode.Size = New System.Drawing.Size(221, 40)
        Me.CmbStockCode.TabIndex = 0
        '
        'lblStockCode
        '
        Me.lblStockCode.Location = New System.Drawing.Point(43, 159)
        Me.lblStockCode.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.lblStockCode.Name = "lblStockCode"
        Me.lblStockCode.Size = New System.Drawing.Size(119, 25)
        Me.lblStockCode.TabIndex = 33
        Me.lblStockCode.Text = "lblStockCode"
        '
        'CmbFundFrom
        '
        Me.CmbFundFrom.Location = New System.Drawing.Point(187, 214)
        Me.CmbFundFrom.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.CmbFundFrom.Name = "CmbFundFrom"
        Me.CmbFundFrom.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbFundFrom.Properties.Appearance.Options.UseBackColor = True
        Me.CmbFundFrom.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CmbFundFrom.Properties.DropDownRows = 8
        Me.CmbFundFrom.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbFundFrom.Properties.HotTrackItems = False
        Me.CmbFundFrom.Properties.NullText = ""
        Me.CmbFundFrom.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbFundFrom.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.DoubleClick
        Me.CmbFundFrom.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbFundFrom.Size = New System.Drawing.Size(221, 40)
        Me.CmbFundFrom.TabIndex = 1
        '
        'lblFundFrom
        '
        Me.lblFundFrom.Location = New System.Drawing.Point(43, 222)
        Me.lblFundFrom.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.lblFundFrom.Name = "lblFundFrom"
        Me.lblFundFrom.Size = New System.Drawing.Size(117, 25)
        Me.lblFundFrom.TabIndex = 31
        Me.lblFundFrom.Text = "lblFundFrom"
        '
        'dtpAccDate
        '
        Me.dtpAccDate.EditValue = Nothing
        Me.dtpAccDate.EnterMoveNextControl = True
        Me.dtpAccDate.Location = New System.Drawing.Point(187, 439)
        Me.dtpAccDate.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.dtpAccDate.Name = "dtpAccDate"
        Me.dtpAccDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpAccDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpAccDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpAccDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpAccDate.Size = New System.Drawing.Size(221, 40)
        Me.dtpAccDate.TabIndex = 5
        Me.dtpAccDate.ToolTip = "All the Transaction greater than this date will be downloaded"
        '
        'lblAccDate
        '
        Me.lblAccDate.Location = New System.Drawing.Point(43, 442)
        Me.lblAccDate.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.lblAccDate.Name = "lblAccDate"
        Me.lblAccDate.Size = New System.Drawing.Size(98, 25)
        Me.lblAccDate.TabIndex = 29
        Me.lblAccDate.Text = "lblAccDate"
        '
        'grpUnitTransferTransaction
        '
        Me.grpUnitTransferTransaction.Controls.Add(Me.GCUnitTransfer)
        Me.grpUnitTransferTransaction.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpUnitTransferTransaction.Location = New System.Drawing.Point(0, 0)
        Me.grpUnitTransferTransaction.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.grpUnitTransferTransaction.Name = "grpUnitTransferTransaction"
        Me.grpUnitTransferTransaction.Size = New System.Drawing.Size(1514, 1197)
        Me.grpUnitTransferTransaction.TabIndex = 11
        Me.grpUnitTransferTransaction.Text = "grpUnitTransferTransaction"
        '
        'GCUnitTransfer
        '
        Me.GCUnitTransfer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GCUnitTransfer.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.GCUnitTransfer.Location = New System.Drawing.Point(3, 45)
        Me.GCUnitTransfer.MainView = Me.GVUnitTransfer
        Me.GCUnitTransfer.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.GCUnitTransfer.Name = "GCUnitTransfer"
        Me.GCUnitTransfer.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemButtonEdit1})
        Me.GCUnitTransfer.Size = New System.Drawing.Size(1508, 1149)
        Me.GCUnitTransfer.TabIndex = 4
        Me.GCUnitTransfer.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GVUnitTransfer})
        '
        'GVUnitTransfer
        '
        Me.GVUnitTransfer.DetailHeight = 673
        Me.GVUnitTransfer.GridControl = Me.GCUnitTransfer
        Me.GVUnitTransfer.Name = "GVUnitTransfer"
        Me.GVUnitTransfer.OptionsView.ColumnAutoWidth = False
        '
        'RepositoryItemButtonEdit1
        '
        Me.RepositoryItemButtonEdit1.AutoHeight = False
        Me.RepositoryItemButtonEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemButtonEdit1.Name = "RepositoryItemButtonEdit1"
        '
        'pHeader
        '
        Me.pHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(163, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.pHeader.Controls.Add(Me.PicHeader)
        Me.pHeader.Controls.Add(Me.LblHeaderDesc)
        Me.pHeader.Controls.Add(Me.LblHeader)
        Me.pHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.pHeader.Location = New System.Drawing.Point(0, 0)
        Me.pHeader.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.pHeader.Name = "pHeader"
        Me.pHeader.Size = New System.Drawing.Size(2170, 113)
        Me.pHeader.TabIndex = 7
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = CType(resources.GetObject("PicHeader.EditValue"), Object)
        Me.PicHeader.Location = New System.Drawing.Point(86, 2)
        Me.PicHeader.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.PicHeader.Size = New System.Drawing.Size(113, 106)
        Me.PicHeader.TabIndex = 5
        '
        'LblHeaderDesc
        '
        Me.LblHeaderDesc.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblHeaderDesc.Appearance.ForeColor = System.Drawing.Color.White
        Me.LblHeaderDesc.Appearance.Options.UseFont = True
        Me.LblHeaderDesc.Appearance.Options.UseForeColor = True
        Me.LblHeaderDesc.Location = New System.Drawing.Point(214, 54)
        Me.LblHeaderDesc.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.LblHeaderDesc.Name = "LblHeaderDesc"
        Me.LblHeaderDesc.Size = New System.Drawing.Size(326, 32)
        Me.LblHeaderDesc.TabIndex = 1
        Me.LblHeaderDesc.Text = "UTF Transfer In Out Entry Screen"
        '
        'LblHeader
        '
        Me.LblHeader.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblHeader.Appearance.ForeColor = System.Drawing.Color.White
        Me.LblHeader.Appearance.Options.UseFont = True
        Me.LblHeader.Appearance.Options.UseForeColor = True
        Me.LblHeader.Location = New System.Drawing.Point(214, 8)
        Me.LblHeader.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.LblHeader.Name = "LblHeader"
        Me.LblHeader.Size = New System.Drawing.Size(340, 45)
        Me.LblHeader.TabIndex = 0
        Me.LblHeader.Text = "UTF Transfer In Out Entry"
        '
        'UcUTFUnitTransfer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.Controls.Add(Me.pHeader)
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.Name = "UcUTFUnitTransfer"
        Me.Size = New System.Drawing.Size(2170, 1310)
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel1.ResumeLayout(False)
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.grpUnitTransferDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpUnitTransferDetails.ResumeLayout(False)
        Me.grpUnitTransferDetails.PerformLayout()
        CType(Me.ceTransferAll.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceNoCost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcTransferFee.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbAgentTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbAgentFrom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.CalcValue.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcUnit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpValueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpValueDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbFundTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbFundFrom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpAccDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpUnitTransferTransaction, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpUnitTransferTransaction.ResumeLayout(False)
        CType(Me.GCUnitTransfer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GVUnitTransfer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pHeader.ResumeLayout(False)
        Me.pHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents grpUnitTransferDetails As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ceTransferAll As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ceNoCost As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblMode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CalcTransferFee As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents lblTransferFee As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbAgentTo As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblAgentTo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbAgentFrom As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblAgentFrom As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblAvailableValue As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblAvailableUnit As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblTransferID As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnReset As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CalcValue As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents lblValue As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CalcUnit As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents lblUnits As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpValueDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblValueDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbFundTo As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblFundTo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbStockCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblStockCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbFundFrom As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblFundFrom As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpAccDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblAccDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grpUnitTransferTransaction As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GCUnitTransfer As DevExpress.XtraGrid.GridControl
    Friend WithEvents GVUnitTransfer As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemButtonEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents pHeader As System.Windows.Forms.Panel
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LblHeaderDesc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblHeader As DevExpress.XtraEditors.LabelControl
End Class
