<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcUTFStockPrice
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
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcUTFStockPrice))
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
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip12 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem12 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.lblRemarks = New DevExpress.XtraEditors.LabelControl()
        Me.PanelEnquiry = New DevExpress.XtraEditors.PanelControl()
        Me.lblStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.cmbStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.dtpEndDate = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.dtpStartDate = New DevExpress.XtraEditors.DateEdit()
        Me.PanelInput = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbIStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblValueDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpValueDate = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.RGMode = New DevExpress.XtraEditors.RadioGroup()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnNew = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnUpload = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSearch = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.btnExport = New DevExpress.XtraEditors.SimpleButton()
        Me.grpFundPrice = New DevExpress.XtraEditors.GroupControl()
        Me.gcFundPrice = New DevExpress.XtraGrid.GridControl()
        Me.gvFundPrice = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.gbDetails = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gccFundCode = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccLastValueDate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccValueDate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gbLastValDateData = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gccLastBuyPrice = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccLastRedeemPrice = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccLastValPrice = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccLastValuePrice12D = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccLastHWM = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccLastGrossPerfFeePrice = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gbValDateData = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gccBuyPrice = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccRedeemPrice = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccValuePrice = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccValuePrice12D = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccHWM = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccGrossPerfFeePrice = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbFundHouse = New FendarenControls.FendarenLookUpEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbIFundHouse = New FendarenControls.FendarenLookUpEdit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.PanelEnquiry, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEnquiry.SuspendLayout()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEndDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpStartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpStartDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelInput, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelInput.SuspendLayout()
        CType(Me.cmbIStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpValueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpValueDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.RGMode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.grpFundPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpFundPrice.SuspendLayout()
        CType(Me.gcFundPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvFundPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundHouse.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbIFundHouse.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.lblRemarks)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(2, 499)
        Me.PanelControl2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(857, 24)
        Me.PanelControl2.TabIndex = 17
        '
        'lblRemarks
        '
        Me.lblRemarks.Appearance.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Italic)
        Me.lblRemarks.Appearance.Options.UseFont = True
        Me.lblRemarks.Location = New System.Drawing.Point(20, 6)
        Me.lblRemarks.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.lblRemarks.Name = "lblRemarks"
        Me.lblRemarks.Size = New System.Drawing.Size(525, 12)
        Me.lblRemarks.TabIndex = 1
        Me.lblRemarks.Text = "* By Default Value Price same as Buy Price. Please change/check Value Price if it" &
    " is different to Buy Price before Save."
        '
        'PanelEnquiry
        '
        Me.PanelEnquiry.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelEnquiry.Appearance.Options.UseBackColor = True
        Me.PanelEnquiry.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelEnquiry.Controls.Add(Me.LabelControl5)
        Me.PanelEnquiry.Controls.Add(Me.cmbFundHouse)
        Me.PanelEnquiry.Controls.Add(Me.lblStockCode)
        Me.PanelEnquiry.Controls.Add(Me.cmbStockCode)
        Me.PanelEnquiry.Controls.Add(Me.LabelControl3)
        Me.PanelEnquiry.Controls.Add(Me.dtpEndDate)
        Me.PanelEnquiry.Controls.Add(Me.LabelControl2)
        Me.PanelEnquiry.Controls.Add(Me.dtpStartDate)
        Me.PanelEnquiry.Location = New System.Drawing.Point(29, 46)
        Me.PanelEnquiry.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.PanelEnquiry.Name = "PanelEnquiry"
        Me.PanelEnquiry.Size = New System.Drawing.Size(242, 104)
        Me.PanelEnquiry.TabIndex = 35
        '
        'lblStockCode
        '
        Me.lblStockCode.Location = New System.Drawing.Point(10, 80)
        Me.lblStockCode.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.lblStockCode.Name = "lblStockCode"
        Me.lblStockCode.Size = New System.Drawing.Size(54, 13)
        Me.lblStockCode.TabIndex = 38
        Me.lblStockCode.Text = "Stock Code"
        '
        'cmbStockCode
        '
        Me.cmbStockCode.Location = New System.Drawing.Point(98, 77)
        Me.cmbStockCode.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cmbStockCode.Name = "cmbStockCode"
        Me.cmbStockCode.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.cmbStockCode.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbStockCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbStockCode.Properties.DropDownRows = 8
        Me.cmbStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbStockCode.Properties.HotTrackItems = False
        Me.cmbStockCode.Properties.NullText = ""
        Me.cmbStockCode.Properties.PopupWidth = 349
        Me.cmbStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbStockCode.Size = New System.Drawing.Size(134, 20)
        ToolTipTitleItem1.Text = "Stock Code"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Please Enter Stock Code"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.cmbStockCode.SuperTip = SuperToolTip1
        Me.cmbStockCode.TabIndex = 2
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(10, 29)
        Me.LabelControl3.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(44, 13)
        Me.LabelControl3.TabIndex = 36
        Me.LabelControl3.Text = "End Date"
        '
        'dtpEndDate
        '
        Me.dtpEndDate.EditValue = Nothing
        Me.dtpEndDate.Location = New System.Drawing.Point(98, 26)
        Me.dtpEndDate.Margin = New System.Windows.Forms.Padding(2)
        Me.dtpEndDate.Name = "dtpEndDate"
        Me.dtpEndDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpEndDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpEndDate.Size = New System.Drawing.Size(134, 20)
        ToolTipTitleItem2.Text = "End Date"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Please Key In End Date"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.dtpEndDate.SuperTip = SuperToolTip2
        Me.dtpEndDate.TabIndex = 2
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(10, 5)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(47, 13)
        Me.LabelControl2.TabIndex = 34
        Me.LabelControl2.Text = "StartDate"
        '
        'dtpStartDate
        '
        Me.dtpStartDate.EditValue = Nothing
        Me.dtpStartDate.Location = New System.Drawing.Point(98, 2)
        Me.dtpStartDate.Margin = New System.Windows.Forms.Padding(2)
        Me.dtpStartDate.Name = "dtpStartDate"
        Me.dtpStartDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpStartDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpStartDate.Size = New System.Drawing.Size(134, 20)
        ToolTipTitleItem3.Text = "Start Date"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Please Key In Start Date"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.dtpStartDate.SuperTip = SuperToolTip3
        Me.dtpStartDate.TabIndex = 2
        '
        'PanelInput
        '
        Me.PanelInput.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelInput.Appearance.Options.UseBackColor = True
        Me.PanelInput.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelInput.Controls.Add(Me.LabelControl6)
        Me.PanelInput.Controls.Add(Me.cmbIFundHouse)
        Me.PanelInput.Controls.Add(Me.LabelControl4)
        Me.PanelInput.Controls.Add(Me.cmbIStockCode)
        Me.PanelInput.Controls.Add(Me.lblValueDate)
        Me.PanelInput.Controls.Add(Me.dtpValueDate)
        Me.PanelInput.Location = New System.Drawing.Point(31, 42)
        Me.PanelInput.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.PanelInput.Name = "PanelInput"
        Me.PanelInput.Size = New System.Drawing.Size(242, 78)
        Me.PanelInput.TabIndex = 34
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(11, 57)
        Me.LabelControl4.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(54, 13)
        Me.LabelControl4.TabIndex = 40
        Me.LabelControl4.Text = "Stock Code"
        '
        'cmbIStockCode
        '
        Me.cmbIStockCode.Location = New System.Drawing.Point(98, 54)
        Me.cmbIStockCode.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cmbIStockCode.Name = "cmbIStockCode"
        Me.cmbIStockCode.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.cmbIStockCode.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbIStockCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbIStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbIStockCode.Properties.DropDownRows = 8
        Me.cmbIStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbIStockCode.Properties.HotTrackItems = False
        Me.cmbIStockCode.Properties.NullText = ""
        Me.cmbIStockCode.Properties.PopupWidth = 349
        Me.cmbIStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbIStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbIStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbIStockCode.Size = New System.Drawing.Size(134, 20)
        ToolTipTitleItem4.Text = "Stock Code"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Please Enter Stock Code"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.cmbIStockCode.SuperTip = SuperToolTip4
        Me.cmbIStockCode.TabIndex = 39
        '
        'lblValueDate
        '
        Me.lblValueDate.Location = New System.Drawing.Point(11, 5)
        Me.lblValueDate.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.lblValueDate.Name = "lblValueDate"
        Me.lblValueDate.Size = New System.Drawing.Size(52, 13)
        Me.lblValueDate.TabIndex = 32
        Me.lblValueDate.Text = "Value Date"
        '
        'dtpValueDate
        '
        Me.dtpValueDate.EditValue = Nothing
        Me.dtpValueDate.Location = New System.Drawing.Point(98, 3)
        Me.dtpValueDate.Margin = New System.Windows.Forms.Padding(2)
        Me.dtpValueDate.Name = "dtpValueDate"
        Me.dtpValueDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpValueDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpValueDate.Size = New System.Drawing.Size(134, 20)
        Me.dtpValueDate.TabIndex = 1
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(36, 21)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(58, 13)
        Me.LabelControl1.TabIndex = 33
        Me.LabelControl1.Text = "Select Mode"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.PanelEnquiry)
        Me.PanelControl1.Controls.Add(Me.PanelInput)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.RGMode)
        Me.PanelControl1.Controls.Add(Me.Panel2)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(2, 23)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(857, 151)
        Me.PanelControl1.TabIndex = 14
        '
        'RGMode
        '
        Me.RGMode.Location = New System.Drawing.Point(130, 15)
        Me.RGMode.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.RGMode.Name = "RGMode"
        Me.RGMode.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("I", "Input"), New DevExpress.XtraEditors.Controls.RadioGroupItem("E", "Enquiry")})
        Me.RGMode.Size = New System.Drawing.Size(134, 25)
        ToolTipTitleItem5.Text = "Mode"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Please Select Mode"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.RGMode.SuperTip = SuperToolTip5
        Me.RGMode.TabIndex = 31
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.btnNew)
        Me.Panel2.Controls.Add(Me.BtnUpload)
        Me.Panel2.Controls.Add(Me.btnSearch)
        Me.Panel2.Controls.Add(Me.btnSave)
        Me.Panel2.Controls.Add(Me.btnExport)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(2, 113)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(853, 36)
        Me.Panel2.TabIndex = 30
        '
        'btnNew
        '
        Me.btnNew.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnNew.ImageOptions.Image = CType(resources.GetObject("btnNew.ImageOptions.Image"), System.Drawing.Image)
        Me.btnNew.Location = New System.Drawing.Point(383, 0)
        Me.btnNew.Margin = New System.Windows.Forms.Padding(2)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(94, 36)
        ToolTipTitleItem6.Text = "New Price"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Click to Add New to grid based on Value Date and Stock Code"
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.btnNew.SuperTip = SuperToolTip6
        Me.btnNew.TabIndex = 8
        Me.btnNew.Text = "New"
        '
        'BtnUpload
        '
        Me.BtnUpload.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnUpload.ImageOptions.Image = CType(resources.GetObject("BtnUpload.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnUpload.Location = New System.Drawing.Point(477, 0)
        Me.BtnUpload.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnUpload.Name = "BtnUpload"
        Me.BtnUpload.Size = New System.Drawing.Size(94, 36)
        ToolTipTitleItem7.Text = "Upload"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Click to Upload Fund Price"
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.BtnUpload.SuperTip = SuperToolTip7
        Me.BtnUpload.TabIndex = 7
        Me.BtnUpload.Text = "Upload"
        '
        'btnSearch
        '
        Me.btnSearch.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSearch.ImageOptions.Image = CType(resources.GetObject("btnSearch.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSearch.Location = New System.Drawing.Point(571, 0)
        Me.btnSearch.Margin = New System.Windows.Forms.Padding(2)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(94, 36)
        ToolTipTitleItem8.Text = "Search"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "Click to Search Fund Price"
        SuperToolTip8.Items.Add(ToolTipTitleItem8)
        SuperToolTip8.Items.Add(ToolTipItem8)
        Me.btnSearch.SuperTip = SuperToolTip8
        Me.btnSearch.TabIndex = 4
        Me.btnSearch.Text = "Search"
        '
        'btnSave
        '
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSave.ImageOptions.Image = CType(resources.GetObject("btnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSave.Location = New System.Drawing.Point(665, 0)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(2)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(94, 36)
        ToolTipTitleItem9.Text = "Save"
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = "Click to Save Fund Price"
        SuperToolTip9.Items.Add(ToolTipTitleItem9)
        SuperToolTip9.Items.Add(ToolTipItem9)
        Me.btnSave.SuperTip = SuperToolTip9
        Me.btnSave.TabIndex = 5
        Me.btnSave.Text = "Save"
        '
        'btnExport
        '
        Me.btnExport.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnExport.ImageOptions.Image = CType(resources.GetObject("btnExport.ImageOptions.Image"), System.Drawing.Image)
        Me.btnExport.Location = New System.Drawing.Point(759, 0)
        Me.btnExport.Margin = New System.Windows.Forms.Padding(2)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(94, 36)
        ToolTipTitleItem10.Text = "Export to Excel"
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = "Click to Export Data to Excel"
        SuperToolTip10.Items.Add(ToolTipTitleItem10)
        SuperToolTip10.Items.Add(ToolTipItem10)
        Me.btnExport.SuperTip = SuperToolTip10
        Me.btnExport.TabIndex = 6
        Me.btnExport.Text = "Export"
        '
        'grpFundPrice
        '
        Me.grpFundPrice.Controls.Add(Me.gcFundPrice)
        Me.grpFundPrice.Controls.Add(Me.PanelControl1)
        Me.grpFundPrice.Controls.Add(Me.PanelControl2)
        Me.grpFundPrice.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpFundPrice.Location = New System.Drawing.Point(0, 0)
        Me.grpFundPrice.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.grpFundPrice.Name = "grpFundPrice"
        Me.grpFundPrice.Size = New System.Drawing.Size(861, 525)
        Me.grpFundPrice.TabIndex = 15
        Me.grpFundPrice.Text = "UTF STock Price"
        '
        'gcFundPrice
        '
        Me.gcFundPrice.Cursor = System.Windows.Forms.Cursors.Default
        Me.gcFundPrice.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcFundPrice.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.gcFundPrice.Location = New System.Drawing.Point(2, 174)
        Me.gcFundPrice.MainView = Me.gvFundPrice
        Me.gcFundPrice.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.gcFundPrice.Name = "gcFundPrice"
        Me.gcFundPrice.Size = New System.Drawing.Size(857, 325)
        Me.gcFundPrice.TabIndex = 0
        Me.gcFundPrice.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvFundPrice})
        '
        'gvFundPrice
        '
        Me.gvFundPrice.Appearance.OddRow.BackColor = System.Drawing.Color.Azure
        Me.gvFundPrice.Appearance.OddRow.Options.UseBackColor = True
        Me.gvFundPrice.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.gbDetails, Me.gbLastValDateData, Me.gbValDateData})
        Me.gvFundPrice.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.gccFundCode, Me.gccValueDate, Me.gccLastValueDate, Me.gccLastBuyPrice, Me.gccLastRedeemPrice, Me.gccLastValPrice, Me.gccBuyPrice, Me.gccRedeemPrice, Me.gccValuePrice, Me.gccValuePrice12D, Me.gccHWM, Me.gccGrossPerfFeePrice, Me.gccLastValuePrice12D, Me.gccLastHWM, Me.gccLastGrossPerfFeePrice})
        Me.gvFundPrice.FixedLineWidth = 3
        Me.gvFundPrice.GridControl = Me.gcFundPrice
        Me.gvFundPrice.LevelIndent = 0
        Me.gvFundPrice.Name = "gvFundPrice"
        Me.gvFundPrice.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvFundPrice.OptionsView.ColumnAutoWidth = False
        Me.gvFundPrice.OptionsView.ShowGroupPanel = False
        Me.gvFundPrice.PreviewIndent = 0
        '
        'gbDetails
        '
        Me.gbDetails.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.875!, System.Drawing.FontStyle.Bold)
        Me.gbDetails.AppearanceHeader.Options.UseFont = True
        Me.gbDetails.AppearanceHeader.Options.UseTextOptions = True
        Me.gbDetails.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gbDetails.Caption = "Details"
        Me.gbDetails.Columns.Add(Me.gccFundCode)
        Me.gbDetails.Columns.Add(Me.gccLastValueDate)
        Me.gbDetails.Columns.Add(Me.gccValueDate)
        Me.gbDetails.Name = "gbDetails"
        Me.gbDetails.VisibleIndex = 0
        Me.gbDetails.Width = 447
        '
        'gccFundCode
        '
        Me.gccFundCode.Caption = "Stock Code"
        Me.gccFundCode.FieldName = "qStockCode"
        Me.gccFundCode.MinWidth = 39
        Me.gccFundCode.Name = "gccFundCode"
        Me.gccFundCode.OptionsColumn.AllowEdit = False
        Me.gccFundCode.OptionsColumn.ReadOnly = True
        Me.gccFundCode.Visible = True
        Me.gccFundCode.Width = 149
        '
        'gccLastValueDate
        '
        Me.gccLastValueDate.Caption = "Last Value Date"
        Me.gccLastValueDate.FieldName = "LastValueDate"
        Me.gccLastValueDate.MinWidth = 39
        Me.gccLastValueDate.Name = "gccLastValueDate"
        Me.gccLastValueDate.OptionsColumn.AllowEdit = False
        Me.gccLastValueDate.OptionsColumn.ReadOnly = True
        Me.gccLastValueDate.Visible = True
        Me.gccLastValueDate.Width = 149
        '
        'gccValueDate
        '
        Me.gccValueDate.Caption = "Value Date"
        Me.gccValueDate.FieldName = "ValueDate"
        Me.gccValueDate.MinWidth = 39
        Me.gccValueDate.Name = "gccValueDate"
        Me.gccValueDate.OptionsColumn.AllowEdit = False
        Me.gccValueDate.OptionsColumn.ReadOnly = True
        Me.gccValueDate.Visible = True
        Me.gccValueDate.Width = 149
        '
        'gbLastValDateData
        '
        Me.gbLastValDateData.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.875!, System.Drawing.FontStyle.Bold)
        Me.gbLastValDateData.AppearanceHeader.Options.UseFont = True
        Me.gbLastValDateData.AppearanceHeader.Options.UseTextOptions = True
        Me.gbLastValDateData.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gbLastValDateData.Caption = "Last Value Date"
        Me.gbLastValDateData.Columns.Add(Me.gccLastBuyPrice)
        Me.gbLastValDateData.Columns.Add(Me.gccLastRedeemPrice)
        Me.gbLastValDateData.Columns.Add(Me.gccLastValPrice)
        Me.gbLastValDateData.Columns.Add(Me.gccLastValuePrice12D)
        Me.gbLastValDateData.Columns.Add(Me.gccLastHWM)
        Me.gbLastValDateData.Columns.Add(Me.gccLastGrossPerfFeePrice)
        Me.gbLastValDateData.Name = "gbLastValDateData"
        Me.gbLastValDateData.VisibleIndex = 1
        Me.gbLastValDateData.Width = 929
        '
        'gccLastBuyPrice
        '
        Me.gccLastBuyPrice.AppearanceCell.Options.UseTextOptions = True
        Me.gccLastBuyPrice.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gccLastBuyPrice.Caption = "Buy Price"
        Me.gccLastBuyPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccLastBuyPrice.FieldName = "LastBuyPrice"
        Me.gccLastBuyPrice.MinWidth = 10
        Me.gccLastBuyPrice.Name = "gccLastBuyPrice"
        Me.gccLastBuyPrice.OptionsColumn.ReadOnly = True
        Me.gccLastBuyPrice.Visible = True
        Me.gccLastBuyPrice.Width = 159
        '
        'gccLastRedeemPrice
        '
        Me.gccLastRedeemPrice.AppearanceCell.Options.UseTextOptions = True
        Me.gccLastRedeemPrice.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gccLastRedeemPrice.Caption = "Redeem Price"
        Me.gccLastRedeemPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccLastRedeemPrice.FieldName = "LastRedeemPrice"
        Me.gccLastRedeemPrice.MinWidth = 10
        Me.gccLastRedeemPrice.Name = "gccLastRedeemPrice"
        Me.gccLastRedeemPrice.OptionsColumn.ReadOnly = True
        Me.gccLastRedeemPrice.Visible = True
        Me.gccLastRedeemPrice.Width = 159
        '
        'gccLastValPrice
        '
        Me.gccLastValPrice.Caption = "Value Price"
        Me.gccLastValPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccLastValPrice.FieldName = "LastValuePrice"
        Me.gccLastValPrice.MinWidth = 10
        Me.gccLastValPrice.Name = "gccLastValPrice"
        Me.gccLastValPrice.OptionsColumn.ReadOnly = True
        Me.gccLastValPrice.Visible = True
        Me.gccLastValPrice.Width = 161
        '
        'gccLastValuePrice12D
        '
        Me.gccLastValuePrice12D.Caption = "Value Price 12D"
        Me.gccLastValuePrice12D.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccLastValuePrice12D.FieldName = "LastValuePrice12D"
        Me.gccLastValuePrice12D.MinWidth = 10
        Me.gccLastValuePrice12D.Name = "gccLastValuePrice12D"
        Me.gccLastValuePrice12D.OptionsColumn.ReadOnly = True
        Me.gccLastValuePrice12D.Visible = True
        Me.gccLastValuePrice12D.Width = 150
        '
        'gccLastHWM
        '
        Me.gccLastHWM.Caption = "HWM"
        Me.gccLastHWM.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccLastHWM.FieldName = "LastHWM"
        Me.gccLastHWM.MinWidth = 10
        Me.gccLastHWM.Name = "gccLastHWM"
        Me.gccLastHWM.OptionsColumn.ReadOnly = True
        Me.gccLastHWM.Visible = True
        Me.gccLastHWM.Width = 150
        '
        'gccLastGrossPerfFeePrice
        '
        Me.gccLastGrossPerfFeePrice.Caption = "Gross Perf. Fee Price"
        Me.gccLastGrossPerfFeePrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccLastGrossPerfFeePrice.FieldName = "LastGrossPerfFeePrice"
        Me.gccLastGrossPerfFeePrice.MinWidth = 10
        Me.gccLastGrossPerfFeePrice.Name = "gccLastGrossPerfFeePrice"
        Me.gccLastGrossPerfFeePrice.OptionsColumn.ReadOnly = True
        Me.gccLastGrossPerfFeePrice.Visible = True
        Me.gccLastGrossPerfFeePrice.Width = 150
        '
        'gbValDateData
        '
        Me.gbValDateData.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.875!, System.Drawing.FontStyle.Bold)
        Me.gbValDateData.AppearanceHeader.Options.UseFont = True
        Me.gbValDateData.AppearanceHeader.Options.UseTextOptions = True
        Me.gbValDateData.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gbValDateData.Caption = "Value Date"
        Me.gbValDateData.Columns.Add(Me.gccBuyPrice)
        Me.gbValDateData.Columns.Add(Me.gccRedeemPrice)
        Me.gbValDateData.Columns.Add(Me.gccValuePrice)
        Me.gbValDateData.Columns.Add(Me.gccValuePrice12D)
        Me.gbValDateData.Columns.Add(Me.gccHWM)
        Me.gbValDateData.Columns.Add(Me.gccGrossPerfFeePrice)
        Me.gbValDateData.Name = "gbValDateData"
        Me.gbValDateData.VisibleIndex = 2
        Me.gbValDateData.Width = 929
        '
        'gccBuyPrice
        '
        Me.gccBuyPrice.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccBuyPrice.AppearanceCell.Options.UseBackColor = True
        Me.gccBuyPrice.Caption = "Buy Price"
        Me.gccBuyPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccBuyPrice.FieldName = "BuyPrice"
        Me.gccBuyPrice.MinWidth = 10
        Me.gccBuyPrice.Name = "gccBuyPrice"
        Me.gccBuyPrice.OptionsColumn.ReadOnly = True
        Me.gccBuyPrice.Visible = True
        Me.gccBuyPrice.Width = 159
        '
        'gccRedeemPrice
        '
        Me.gccRedeemPrice.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccRedeemPrice.AppearanceCell.Options.UseBackColor = True
        Me.gccRedeemPrice.Caption = "Redeem Price"
        Me.gccRedeemPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccRedeemPrice.FieldName = "RedeemPrice"
        Me.gccRedeemPrice.MinWidth = 10
        Me.gccRedeemPrice.Name = "gccRedeemPrice"
        Me.gccRedeemPrice.OptionsColumn.ReadOnly = True
        Me.gccRedeemPrice.Visible = True
        Me.gccRedeemPrice.Width = 159
        '
        'gccValuePrice
        '
        Me.gccValuePrice.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccValuePrice.AppearanceCell.Options.UseBackColor = True
        Me.gccValuePrice.Caption = "Value Price"
        Me.gccValuePrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccValuePrice.FieldName = "ValuePrice"
        Me.gccValuePrice.MinWidth = 10
        Me.gccValuePrice.Name = "gccValuePrice"
        Me.gccValuePrice.OptionsColumn.ReadOnly = True
        Me.gccValuePrice.Visible = True
        Me.gccValuePrice.Width = 161
        '
        'gccValuePrice12D
        '
        Me.gccValuePrice12D.Caption = "Value Price 12D"
        Me.gccValuePrice12D.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccValuePrice12D.FieldName = "ValuePrice12D"
        Me.gccValuePrice12D.MinWidth = 10
        Me.gccValuePrice12D.Name = "gccValuePrice12D"
        Me.gccValuePrice12D.OptionsColumn.ReadOnly = True
        Me.gccValuePrice12D.Visible = True
        Me.gccValuePrice12D.Width = 150
        '
        'gccHWM
        '
        Me.gccHWM.Caption = "HWM"
        Me.gccHWM.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccHWM.FieldName = "HWM"
        Me.gccHWM.MinWidth = 10
        Me.gccHWM.Name = "gccHWM"
        Me.gccHWM.OptionsColumn.ReadOnly = True
        Me.gccHWM.Visible = True
        Me.gccHWM.Width = 150
        '
        'gccGrossPerfFeePrice
        '
        Me.gccGrossPerfFeePrice.Caption = "Gross Perf. Fee Price"
        Me.gccGrossPerfFeePrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccGrossPerfFeePrice.FieldName = "GrossPerfFeePrice"
        Me.gccGrossPerfFeePrice.MinWidth = 10
        Me.gccGrossPerfFeePrice.Name = "gccGrossPerfFeePrice"
        Me.gccGrossPerfFeePrice.OptionsColumn.ReadOnly = True
        Me.gccGrossPerfFeePrice.Visible = True
        Me.gccGrossPerfFeePrice.Width = 150
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(10, 54)
        Me.LabelControl5.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl5.TabIndex = 40
        Me.LabelControl5.Text = "Fund House"
        '
        'cmbFundHouse
        '
        Me.cmbFundHouse.Location = New System.Drawing.Point(98, 51)
        Me.cmbFundHouse.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cmbFundHouse.Name = "cmbFundHouse"
        Me.cmbFundHouse.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.cmbFundHouse.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbFundHouse.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFundHouse.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbFundHouse.Properties.DropDownRows = 8
        Me.cmbFundHouse.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFundHouse.Properties.HotTrackItems = False
        Me.cmbFundHouse.Properties.NullText = ""
        Me.cmbFundHouse.Properties.PopupWidth = 349
        Me.cmbFundHouse.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbFundHouse.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFundHouse.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundHouse.Size = New System.Drawing.Size(134, 20)
        ToolTipTitleItem11.Text = "Stock Code"
        ToolTipItem11.LeftIndent = 6
        ToolTipItem11.Text = "Please Enter Stock Code"
        SuperToolTip11.Items.Add(ToolTipTitleItem11)
        SuperToolTip11.Items.Add(ToolTipItem11)
        Me.cmbFundHouse.SuperTip = SuperToolTip11
        Me.cmbFundHouse.TabIndex = 39
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(12, 31)
        Me.LabelControl6.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl6.TabIndex = 42
        Me.LabelControl6.Text = "Fund House"
        '
        'cmbIFundHouse
        '
        Me.cmbIFundHouse.Location = New System.Drawing.Point(99, 28)
        Me.cmbIFundHouse.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cmbIFundHouse.Name = "cmbIFundHouse"
        Me.cmbIFundHouse.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.cmbIFundHouse.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbIFundHouse.Properties.Appearance.Options.UseBackColor = True
        Me.cmbIFundHouse.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbIFundHouse.Properties.DropDownRows = 8
        Me.cmbIFundHouse.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbIFundHouse.Properties.HotTrackItems = False
        Me.cmbIFundHouse.Properties.NullText = ""
        Me.cmbIFundHouse.Properties.PopupWidth = 349
        Me.cmbIFundHouse.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbIFundHouse.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbIFundHouse.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbIFundHouse.Size = New System.Drawing.Size(134, 20)
        ToolTipTitleItem12.Text = "Stock Code"
        ToolTipItem12.LeftIndent = 6
        ToolTipItem12.Text = "Please Enter Stock Code"
        SuperToolTip12.Items.Add(ToolTipTitleItem12)
        SuperToolTip12.Items.Add(ToolTipItem12)
        Me.cmbIFundHouse.SuperTip = SuperToolTip12
        Me.cmbIFundHouse.TabIndex = 41
        '
        'UcUTFStockPrice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.grpFundPrice)
        Me.Name = "UcUTFStockPrice"
        Me.Size = New System.Drawing.Size(861, 525)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.PanelEnquiry, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEnquiry.ResumeLayout(False)
        Me.PanelEnquiry.PerformLayout()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEndDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpStartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpStartDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelInput, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelInput.ResumeLayout(False)
        Me.PanelInput.PerformLayout()
        CType(Me.cmbIStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpValueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpValueDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.RGMode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.grpFundPrice, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpFundPrice.ResumeLayout(False)
        CType(Me.gcFundPrice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvFundPrice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundHouse.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbIFundHouse.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblRemarks As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gccValuePrice As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccValuePrice12D As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccHWM As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccGrossPerfFeePrice As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents PanelEnquiry As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblStockCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbStockCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpEndDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpStartDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents gccRedeemPrice As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents PanelInput As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbIStockCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblValueDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpValueDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RGMode As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents BtnUpload As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSearch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnExport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gccBuyPrice As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents grpFundPrice As DevExpress.XtraEditors.GroupControl
    Friend WithEvents gcFundPrice As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFundPrice As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents gbDetails As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gccFundCode As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccLastValueDate As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccValueDate As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gbLastValDateData As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gccLastBuyPrice As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccLastRedeemPrice As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccLastValPrice As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccLastValuePrice12D As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccLastHWM As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccLastGrossPerfFeePrice As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gbValDateData As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents btnNew As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbFundHouse As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbIFundHouse As FendarenControls.FendarenLookUpEdit
End Class
