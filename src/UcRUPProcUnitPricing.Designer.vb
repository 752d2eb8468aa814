Imports DevExpress.XtraEditors


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class UcRUPProcUnitPricing
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.grpUnitPricing = New DevExpress.XtraEditors.GroupControl()
        Me.LblPricingMode = New DevExpress.XtraEditors.LabelControl()
        Me.cboPricingMode = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LblFundCycle = New DevExpress.XtraEditors.LabelControl()
        Me.CmbFundCycle = New FendarenControls.FendarenLookUpEdit()
        Me.LblFundCode = New DevExpress.XtraEditors.LabelControl()
        Me.CmbFundGrp = New FendarenControls.FendarenLookUpEdit()
        Me.LblPricingDate = New DevExpress.XtraEditors.LabelControl()
        Me.DateEditPricingDate = New DevExpress.XtraEditors.DateEdit()
        Me.RadioGrpCloseFlag = New DevExpress.XtraEditors.RadioGroup()
        Me.RadioGrpUTFlag = New DevExpress.XtraEditors.RadioGroup()
        Me.RadioGrpUPType = New DevExpress.XtraEditors.RadioGroup()
        Me.CheckForeign = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckAllFunds = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckAll = New DevExpress.XtraEditors.CheckEdit()
        Me.BtnShow = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnGenerate = New DevExpress.XtraEditors.SimpleButton()
        Me.btnInput = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPayment = New DevExpress.XtraEditors.SimpleButton()
        Me.btnReOpenUP = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnCloseFund = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPriceChange = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnChangeDate = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnUpdDormant = New DevExpress.XtraEditors.SimpleButton()
        Me.btnEODLock = New DevExpress.XtraEditors.SimpleButton()
        Me.btnMultiClassSDF = New DevExpress.XtraEditors.SimpleButton()
        Me.btnUPJournalSDF = New DevExpress.XtraEditors.SimpleButton()
        Me.btnUPMCCur = New DevExpress.XtraEditors.SimpleButton()
        Me.btnFundIncDist = New DevExpress.XtraEditors.SimpleButton()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.GridMain = New DevExpress.XtraGrid.GridControl()
        Me.BandedGridView1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridBand2 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridBand3 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.chkSelect = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.qValDate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.qFundCode = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.FundName = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.LastValDate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.Frequency = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BuyPrice = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.NAV = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.TotalUnits = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.PriceChange = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.PriceChangeInPerc = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.CheckZero = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.CheckTB = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.CheckBS = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.CheckZeroAll = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.CheckBFTB = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.CheckVal = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.CloseFlag = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.Progress = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvMultiClass = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccMCGrpValDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccMCBaseFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccMCType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccMCValDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccMCFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccMCFundName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccMCLastValDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccMCFrequency = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCurrencyCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccUnitRatio = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccMCBuyPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccMCNAV = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccBaseCurNAV = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccTotalUnits = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccMCPriceChange = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccMCPriceChangeInPerc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccMCChkZero = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccMCChkTB = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccMCChkBS = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccMCChkZeroAll = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccMCChkBFTB = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccMCChkVal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccMCCloseFlag = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccMCProgress = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RPCloseUPProgress = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        Me.RPMCCloseUPProgress = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.MemoEditGeneral = New DevExpress.XtraEditors.MemoEdit()
        Me.MemoEditSuccess = New DevExpress.XtraEditors.MemoEdit()
        Me.MemoEditFail = New DevExpress.XtraEditors.MemoEdit()
        Me.SuspendLayout()
        '
        'grpUnitPricing
        '
        Me.grpUnitPricing.Controls.AddRange(New System.Windows.Forms.Control() {Me.LblPricingMode, Me.cboPricingMode, Me.LblFundCycle, Me.CmbFundCycle, Me.LblFundCode, Me.CmbFundGrp, Me.LblPricingDate, Me.DateEditPricingDate, Me.RadioGrpCloseFlag, Me.RadioGrpUTFlag, Me.RadioGrpUPType, Me.CheckForeign, Me.CheckAllFunds, Me.CheckAll, Me.BtnShow, Me.BtnGenerate, Me.btnInput, Me.btnPayment, Me.btnReOpenUP, Me.BtnCloseFund, Me.btnPriceChange, Me.BtnChangeDate, Me.BtnUpdDormant, Me.btnEODLock, Me.btnMultiClassSDF, Me.btnUPJournalSDF, Me.btnUPMCCur, Me.btnFundIncDist})
        Me.grpUnitPricing.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpUnitPricing.Name = "grpUnitPricing"
        Me.grpUnitPricing.Size = New System.Drawing.Size(1200, 150)
        Me.grpUnitPricing.Text = "Process Unit Pricing"
        Me.LblPricingMode.Location = New System.Drawing.Point(10, 30)
        Me.LblPricingMode.Name = "LblPricingMode"
        Me.LblPricingMode.Size = New System.Drawing.Size(90, 16)
        Me.LblPricingMode.Text = "Pricing Mode"
        Me.cboPricingMode.Location = New System.Drawing.Point(105, 27)
        Me.cboPricingMode.Name = "cboPricingMode"
        Me.cboPricingMode.Size = New System.Drawing.Size(220, 20)
        Me.cboPricingMode.Properties.Items.AddRange(New Object() {"Existing Unit Pricing", "Fund Pricing", "Fund Generate", "Foreign Exchange Rates", "Single Class Unit Pricing", "Multi Class Unit Pricing", "Single Class Unit Pricing (Generate)", "Multi Class Unit Pricing (Generate)"})
        Me.cboPricingMode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.LblFundCycle.Location = New System.Drawing.Point(10, 55)
        Me.LblFundCycle.Name = "LblFundCycle"
        Me.LblFundCycle.Size = New System.Drawing.Size(90, 16)
        Me.LblFundCycle.Text = "Fund Cycle"
        Me.CmbFundCycle.Location = New System.Drawing.Point(105, 52)
        Me.CmbFundCycle.Name = "CmbFundCycle"
        Me.CmbFundCycle.Size = New System.Drawing.Size(220, 20)
        Me.LblFundCode.Location = New System.Drawing.Point(10, 80)
        Me.LblFundCode.Name = "LblFundCode"
        Me.LblFundCode.Size = New System.Drawing.Size(90, 16)
        Me.LblFundCode.Text = "Fund Code"
        Me.CmbFundGrp.Location = New System.Drawing.Point(105, 77)
        Me.CmbFundGrp.Name = "CmbFundGrp"
        Me.CmbFundGrp.Size = New System.Drawing.Size(220, 20)
        Me.LblPricingDate.Location = New System.Drawing.Point(10, 105)
        Me.LblPricingDate.Name = "LblPricingDate"
        Me.LblPricingDate.Size = New System.Drawing.Size(90, 16)
        Me.LblPricingDate.Text = "Pricing Date"
        Me.DateEditPricingDate.Location = New System.Drawing.Point(105, 102)
        Me.DateEditPricingDate.Name = "DateEditPricingDate"
        Me.DateEditPricingDate.Size = New System.Drawing.Size(220, 20)
        Me.RadioGrpCloseFlag.Location = New System.Drawing.Point(340, 27)
        Me.RadioGrpCloseFlag.Name = "RadioGrpCloseFlag"
        Me.RadioGrpCloseFlag.Size = New System.Drawing.Size(250, 25)
        Me.RadioGrpCloseFlag.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "All"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Not Close"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Closed")})
        Me.RadioGrpUTFlag.Location = New System.Drawing.Point(340, 55)
        Me.RadioGrpUTFlag.Name = "RadioGrpUTFlag"
        Me.RadioGrpUTFlag.Size = New System.Drawing.Size(250, 25)
        Me.RadioGrpUTFlag.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "All"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "UT"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Non UT")})
        Me.RadioGrpUTFlag.SelectedIndex = 0
        Me.RadioGrpUPType.Location = New System.Drawing.Point(340, 83)
        Me.RadioGrpUPType.Name = "RadioGrpUPType"
        Me.RadioGrpUPType.Size = New System.Drawing.Size(330, 25)
        Me.RadioGrpUPType.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Normal UP"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Single Class UP"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Multi Class UP")})
        Me.RadioGrpUPType.SelectedIndex = 0
        Me.CheckForeign.Location = New System.Drawing.Point(340, 112)
        Me.CheckForeign.Name = "CheckForeign"
        Me.CheckForeign.Size = New System.Drawing.Size(90, 20)
        Me.CheckForeign.Text = "Foreign"
        Me.CheckAllFunds.Location = New System.Drawing.Point(435, 112)
        Me.CheckAllFunds.Name = "CheckAllFunds"
        Me.CheckAllFunds.Size = New System.Drawing.Size(90, 20)
        Me.CheckAllFunds.Text = "All Funds"
        Me.CheckAll.Location = New System.Drawing.Point(530, 112)
        Me.CheckAll.Name = "CheckAll"
        Me.CheckAll.Size = New System.Drawing.Size(90, 20)
        Me.CheckAll.Text = "Check All"
        Me.BtnShow.Location = New System.Drawing.Point(690, 27)
        Me.BtnShow.Name = "BtnShow"
        Me.BtnShow.Size = New System.Drawing.Size(95, 25)
        Me.BtnShow.Text = "BtnShow"
        Me.BtnGenerate.Location = New System.Drawing.Point(790, 27)
        Me.BtnGenerate.Name = "BtnGenerate"
        Me.BtnGenerate.Size = New System.Drawing.Size(95, 25)
        Me.BtnGenerate.Text = "BtnGenerate"
        Me.btnInput.Location = New System.Drawing.Point(890, 27)
        Me.btnInput.Name = "btnInput"
        Me.btnInput.Size = New System.Drawing.Size(95, 25)
        Me.btnInput.Text = "btnInput"
        Me.btnPayment.Location = New System.Drawing.Point(990, 27)
        Me.btnPayment.Name = "btnPayment"
        Me.btnPayment.Size = New System.Drawing.Size(95, 25)
        Me.btnPayment.Text = "btnPayment"
        Me.btnReOpenUP.Location = New System.Drawing.Point(1090, 27)
        Me.btnReOpenUP.Name = "btnReOpenUP"
        Me.btnReOpenUP.Size = New System.Drawing.Size(95, 25)
        Me.btnReOpenUP.Text = "btnReOpenUP"
        Me.BtnCloseFund.Location = New System.Drawing.Point(690, 57)
        Me.BtnCloseFund.Name = "BtnCloseFund"
        Me.BtnCloseFund.Size = New System.Drawing.Size(95, 25)
        Me.BtnCloseFund.Text = "BtnCloseFund"
        Me.btnPriceChange.Location = New System.Drawing.Point(790, 57)
        Me.btnPriceChange.Name = "btnPriceChange"
        Me.btnPriceChange.Size = New System.Drawing.Size(95, 25)
        Me.btnPriceChange.Text = "btnPriceChange"
        Me.BtnChangeDate.Location = New System.Drawing.Point(890, 57)
        Me.BtnChangeDate.Name = "BtnChangeDate"
        Me.BtnChangeDate.Size = New System.Drawing.Size(95, 25)
        Me.BtnChangeDate.Text = "BtnChangeDate"
        Me.BtnUpdDormant.Location = New System.Drawing.Point(990, 57)
        Me.BtnUpdDormant.Name = "BtnUpdDormant"
        Me.BtnUpdDormant.Size = New System.Drawing.Size(95, 25)
        Me.BtnUpdDormant.Text = "BtnUpdDormant"
        Me.btnEODLock.Location = New System.Drawing.Point(1090, 57)
        Me.btnEODLock.Name = "btnEODLock"
        Me.btnEODLock.Size = New System.Drawing.Size(95, 25)
        Me.btnEODLock.Text = "btnEODLock"
        Me.btnMultiClassSDF.Location = New System.Drawing.Point(690, 87)
        Me.btnMultiClassSDF.Name = "btnMultiClassSDF"
        Me.btnMultiClassSDF.Size = New System.Drawing.Size(95, 25)
        Me.btnMultiClassSDF.Text = "btnMultiClassSDF"
        Me.btnUPJournalSDF.Location = New System.Drawing.Point(790, 87)
        Me.btnUPJournalSDF.Name = "btnUPJournalSDF"
        Me.btnUPJournalSDF.Size = New System.Drawing.Size(95, 25)
        Me.btnUPJournalSDF.Text = "btnUPJournalSDF"
        Me.btnUPMCCur.Location = New System.Drawing.Point(890, 87)
        Me.btnUPMCCur.Name = "btnUPMCCur"
        Me.btnUPMCCur.Size = New System.Drawing.Size(95, 25)
        Me.btnUPMCCur.Text = "btnUPMCCur"
        Me.btnFundIncDist.Location = New System.Drawing.Point(990, 87)
        Me.btnFundIncDist.Name = "btnFundIncDist"
        Me.btnFundIncDist.Size = New System.Drawing.Size(95, 25)
        Me.btnFundIncDist.Text = "btnFundIncDist"
        '
        'GridMain
        '
        Me.GridMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridMain.MainView = Me.BandedGridView1
        Me.GridMain.Name = "GridMain"
        Me.GridMain.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1, Me.RPCloseUPProgress, Me.RPMCCloseUPProgress})
        Me.GridMain.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BandedGridView1, Me.gvMultiClass, Me.GridView1, Me.GridView2})
        '
        'BandedGridView1
        '
        Me.BandedGridView1.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand1})
        Me.BandedGridView1.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.chkSelect, Me.qValDate, Me.qFundCode, Me.FundName, Me.LastValDate, Me.Frequency, Me.BuyPrice, Me.NAV, Me.TotalUnits, Me.PriceChange, Me.PriceChangeInPerc, Me.CheckZero, Me.CheckTB, Me.CheckBS, Me.CheckZeroAll, Me.CheckBFTB, Me.CheckVal, Me.CloseFlag, Me.Progress})
        Me.BandedGridView1.GridControl = Me.GridMain
        Me.BandedGridView1.Name = "BandedGridView1"
        Me.GridBand1.Caption = "Unit Pricing"
        Me.GridBand1.Name = "GridBand1"
        Me.GridBand2.Name = "GridBand2"
        Me.GridBand3.Name = "GridBand3"
        Me.GridBand1.Columns.Add(Me.chkSelect)
        Me.GridBand1.Columns.Add(Me.qValDate)
        Me.GridBand1.Columns.Add(Me.qFundCode)
        Me.GridBand1.Columns.Add(Me.FundName)
        Me.GridBand1.Columns.Add(Me.LastValDate)
        Me.GridBand1.Columns.Add(Me.Frequency)
        Me.GridBand1.Columns.Add(Me.BuyPrice)
        Me.GridBand1.Columns.Add(Me.NAV)
        Me.GridBand1.Columns.Add(Me.TotalUnits)
        Me.GridBand1.Columns.Add(Me.PriceChange)
        Me.GridBand1.Columns.Add(Me.PriceChangeInPerc)
        Me.GridBand1.Columns.Add(Me.CheckZero)
        Me.GridBand1.Columns.Add(Me.CheckTB)
        Me.GridBand1.Columns.Add(Me.CheckBS)
        Me.GridBand1.Columns.Add(Me.CheckZeroAll)
        Me.GridBand1.Columns.Add(Me.CheckBFTB)
        Me.GridBand1.Columns.Add(Me.CheckVal)
        Me.GridBand1.Columns.Add(Me.CloseFlag)
        Me.GridBand1.Columns.Add(Me.Progress)
        Me.chkSelect.Caption = "chkSelect"
        Me.chkSelect.FieldName = "chkSelect"
        Me.chkSelect.Name = "chkSelect"
        Me.chkSelect.Visible = True
        Me.qValDate.Caption = "qValDate"
        Me.qValDate.FieldName = "qValDate"
        Me.qValDate.Name = "qValDate"
        Me.qValDate.Visible = True
        Me.qValDate.OptionsColumn.AllowEdit = False
        Me.qFundCode.Caption = "qFundCode"
        Me.qFundCode.FieldName = "qFundCode"
        Me.qFundCode.Name = "qFundCode"
        Me.qFundCode.Visible = True
        Me.qFundCode.OptionsColumn.AllowEdit = False
        Me.FundName.Caption = "FundName"
        Me.FundName.FieldName = "FundName"
        Me.FundName.Name = "FundName"
        Me.FundName.Visible = True
        Me.FundName.OptionsColumn.AllowEdit = False
        Me.LastValDate.Caption = "LastValDate"
        Me.LastValDate.FieldName = "LastValDate"
        Me.LastValDate.Name = "LastValDate"
        Me.LastValDate.Visible = True
        Me.LastValDate.OptionsColumn.AllowEdit = False
        Me.Frequency.Caption = "Frequency"
        Me.Frequency.FieldName = "Frequency"
        Me.Frequency.Name = "Frequency"
        Me.Frequency.Visible = True
        Me.Frequency.OptionsColumn.AllowEdit = False
        Me.BuyPrice.Caption = "BuyPrice"
        Me.BuyPrice.FieldName = "BuyPrice"
        Me.BuyPrice.Name = "BuyPrice"
        Me.BuyPrice.Visible = True
        Me.BuyPrice.OptionsColumn.AllowEdit = False
        Me.NAV.Caption = "NAV"
        Me.NAV.FieldName = "NAV"
        Me.NAV.Name = "NAV"
        Me.NAV.Visible = True
        Me.NAV.OptionsColumn.AllowEdit = False
        Me.TotalUnits.Caption = "TotalUnits"
        Me.TotalUnits.FieldName = "TotalUnits"
        Me.TotalUnits.Name = "TotalUnits"
        Me.TotalUnits.Visible = True
        Me.TotalUnits.OptionsColumn.AllowEdit = False
        Me.PriceChange.Caption = "PriceChange"
        Me.PriceChange.FieldName = "PriceChange"
        Me.PriceChange.Name = "PriceChange"
        Me.PriceChange.Visible = True
        Me.PriceChange.OptionsColumn.AllowEdit = False
        Me.PriceChangeInPerc.Caption = "PriceChangeInPerc"
        Me.PriceChangeInPerc.FieldName = "PriceChangeInPerc"
        Me.PriceChangeInPerc.Name = "PriceChangeInPerc"
        Me.PriceChangeInPerc.Visible = True
        Me.PriceChangeInPerc.OptionsColumn.AllowEdit = False
        Me.CheckZero.Caption = "CheckZero"
        Me.CheckZero.FieldName = "CheckZero"
        Me.CheckZero.Name = "CheckZero"
        Me.CheckZero.Visible = True
        Me.CheckZero.OptionsColumn.AllowEdit = False
        Me.CheckTB.Caption = "CheckTB"
        Me.CheckTB.FieldName = "CheckTB"
        Me.CheckTB.Name = "CheckTB"
        Me.CheckTB.Visible = True
        Me.CheckTB.OptionsColumn.AllowEdit = False
        Me.CheckBS.Caption = "CheckBS"
        Me.CheckBS.FieldName = "CheckBS"
        Me.CheckBS.Name = "CheckBS"
        Me.CheckBS.Visible = True
        Me.CheckBS.OptionsColumn.AllowEdit = False
        Me.CheckZeroAll.Caption = "CheckZeroAll"
        Me.CheckZeroAll.FieldName = "CheckZeroAll"
        Me.CheckZeroAll.Name = "CheckZeroAll"
        Me.CheckZeroAll.Visible = True
        Me.CheckZeroAll.OptionsColumn.AllowEdit = False
        Me.CheckBFTB.Caption = "CheckBFTB"
        Me.CheckBFTB.FieldName = "CheckBFTB"
        Me.CheckBFTB.Name = "CheckBFTB"
        Me.CheckBFTB.Visible = True
        Me.CheckBFTB.OptionsColumn.AllowEdit = False
        Me.CheckVal.Caption = "CheckVal"
        Me.CheckVal.FieldName = "CheckVal"
        Me.CheckVal.Name = "CheckVal"
        Me.CheckVal.Visible = True
        Me.CheckVal.OptionsColumn.AllowEdit = False
        Me.CloseFlag.Caption = "CloseFlag"
        Me.CloseFlag.FieldName = "CloseFlag"
        Me.CloseFlag.Name = "CloseFlag"
        Me.CloseFlag.Visible = True
        Me.CloseFlag.OptionsColumn.AllowEdit = False
        Me.Progress.Caption = "Progress"
        Me.Progress.FieldName = "Progress"
        Me.Progress.Name = "Progress"
        Me.Progress.Visible = True
        Me.Progress.OptionsColumn.AllowEdit = False
        Me.chkSelect.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.Progress.ColumnEdit = Me.RPCloseUPProgress
        '
        'gvMultiClass
        '
        Me.gvMultiClass.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccMCGrpValDate, Me.gccMCBaseFundCode, Me.gccMCType, Me.gccMCValDate, Me.gccMCFundCode, Me.gccMCFundName, Me.gccMCLastValDate, Me.gccMCFrequency, Me.gccCurrencyCode, Me.gccUnitRatio, Me.gccMCBuyPrice, Me.gccMCNAV, Me.gccBaseCurNAV, Me.gccTotalUnits, Me.gccMCPriceChange, Me.gccMCPriceChangeInPerc, Me.gccMCChkZero, Me.gccMCChkTB, Me.gccMCChkBS, Me.gccMCChkZeroAll, Me.gccMCChkBFTB, Me.gccMCChkVal, Me.gccMCCloseFlag, Me.gccMCProgress})
        Me.gvMultiClass.GridControl = Me.GridMain
        Me.gvMultiClass.Name = "gvMultiClass"
        Me.gccMCGrpValDate.Caption = "gccMCGrpValDate"
        Me.gccMCGrpValDate.FieldName = "GrpValDate"
        Me.gccMCGrpValDate.Name = "gccMCGrpValDate"
        Me.gccMCGrpValDate.Visible = False
        Me.gccMCGrpValDate.OptionsColumn.AllowEdit = False
        Me.gccMCBaseFundCode.Caption = "gccMCBaseFundCode"
        Me.gccMCBaseFundCode.FieldName = "BaseFundCode"
        Me.gccMCBaseFundCode.Name = "gccMCBaseFundCode"
        Me.gccMCBaseFundCode.Visible = True
        Me.gccMCBaseFundCode.OptionsColumn.AllowEdit = False
        Me.gccMCType.Caption = "gccMCType"
        Me.gccMCType.FieldName = "UPMultiClassType"
        Me.gccMCType.Name = "gccMCType"
        Me.gccMCType.Visible = True
        Me.gccMCType.OptionsColumn.AllowEdit = False
        Me.gccMCValDate.Caption = "gccMCValDate"
        Me.gccMCValDate.FieldName = "qValDate"
        Me.gccMCValDate.Name = "gccMCValDate"
        Me.gccMCValDate.Visible = True
        Me.gccMCValDate.OptionsColumn.AllowEdit = False
        Me.gccMCFundCode.Caption = "gccMCFundCode"
        Me.gccMCFundCode.FieldName = "qFundCode"
        Me.gccMCFundCode.Name = "gccMCFundCode"
        Me.gccMCFundCode.Visible = True
        Me.gccMCFundCode.OptionsColumn.AllowEdit = False
        Me.gccMCFundName.Caption = "gccMCFundName"
        Me.gccMCFundName.FieldName = "FundName"
        Me.gccMCFundName.Name = "gccMCFundName"
        Me.gccMCFundName.Visible = True
        Me.gccMCFundName.OptionsColumn.AllowEdit = False
        Me.gccMCLastValDate.Caption = "gccMCLastValDate"
        Me.gccMCLastValDate.FieldName = "LastValDate"
        Me.gccMCLastValDate.Name = "gccMCLastValDate"
        Me.gccMCLastValDate.Visible = True
        Me.gccMCLastValDate.OptionsColumn.AllowEdit = False
        Me.gccMCFrequency.Caption = "gccMCFrequency"
        Me.gccMCFrequency.FieldName = "Frequency"
        Me.gccMCFrequency.Name = "gccMCFrequency"
        Me.gccMCFrequency.Visible = True
        Me.gccMCFrequency.OptionsColumn.AllowEdit = False
        Me.gccCurrencyCode.Caption = "gccCurrencyCode"
        Me.gccCurrencyCode.FieldName = "CurrencyCode"
        Me.gccCurrencyCode.Name = "gccCurrencyCode"
        Me.gccCurrencyCode.Visible = True
        Me.gccCurrencyCode.OptionsColumn.AllowEdit = False
        Me.gccUnitRatio.Caption = "gccUnitRatio"
        Me.gccUnitRatio.FieldName = "UnitRatio"
        Me.gccUnitRatio.Name = "gccUnitRatio"
        Me.gccUnitRatio.Visible = True
        Me.gccUnitRatio.OptionsColumn.AllowEdit = False
        Me.gccMCBuyPrice.Caption = "gccMCBuyPrice"
        Me.gccMCBuyPrice.FieldName = "BuyPrice"
        Me.gccMCBuyPrice.Name = "gccMCBuyPrice"
        Me.gccMCBuyPrice.Visible = True
        Me.gccMCBuyPrice.OptionsColumn.AllowEdit = False
        Me.gccMCNAV.Caption = "gccMCNAV"
        Me.gccMCNAV.FieldName = "NAV"
        Me.gccMCNAV.Name = "gccMCNAV"
        Me.gccMCNAV.Visible = True
        Me.gccMCNAV.OptionsColumn.AllowEdit = False
        Me.gccBaseCurNAV.Caption = "gccBaseCurNAV"
        Me.gccBaseCurNAV.FieldName = "BaseCurNAV"
        Me.gccBaseCurNAV.Name = "gccBaseCurNAV"
        Me.gccBaseCurNAV.Visible = True
        Me.gccBaseCurNAV.OptionsColumn.AllowEdit = False
        Me.gccTotalUnits.Caption = "gccTotalUnits"
        Me.gccTotalUnits.FieldName = "TotalUnits"
        Me.gccTotalUnits.Name = "gccTotalUnits"
        Me.gccTotalUnits.Visible = True
        Me.gccTotalUnits.OptionsColumn.AllowEdit = False
        Me.gccMCPriceChange.Caption = "gccMCPriceChange"
        Me.gccMCPriceChange.FieldName = "PriceChange"
        Me.gccMCPriceChange.Name = "gccMCPriceChange"
        Me.gccMCPriceChange.Visible = True
        Me.gccMCPriceChange.OptionsColumn.AllowEdit = False
        Me.gccMCPriceChangeInPerc.Caption = "gccMCPriceChangeInPerc"
        Me.gccMCPriceChangeInPerc.FieldName = "PriceChangeInPerc"
        Me.gccMCPriceChangeInPerc.Name = "gccMCPriceChangeInPerc"
        Me.gccMCPriceChangeInPerc.Visible = True
        Me.gccMCPriceChangeInPerc.OptionsColumn.AllowEdit = False
        Me.gccMCChkZero.Caption = "gccMCChkZero"
        Me.gccMCChkZero.FieldName = "CheckZero"
        Me.gccMCChkZero.Name = "gccMCChkZero"
        Me.gccMCChkZero.Visible = True
        Me.gccMCChkZero.OptionsColumn.AllowEdit = False
        Me.gccMCChkTB.Caption = "gccMCChkTB"
        Me.gccMCChkTB.FieldName = "CheckTB"
        Me.gccMCChkTB.Name = "gccMCChkTB"
        Me.gccMCChkTB.Visible = True
        Me.gccMCChkTB.OptionsColumn.AllowEdit = False
        Me.gccMCChkBS.Caption = "gccMCChkBS"
        Me.gccMCChkBS.FieldName = "CheckBS"
        Me.gccMCChkBS.Name = "gccMCChkBS"
        Me.gccMCChkBS.Visible = True
        Me.gccMCChkBS.OptionsColumn.AllowEdit = False
        Me.gccMCChkZeroAll.Caption = "gccMCChkZeroAll"
        Me.gccMCChkZeroAll.FieldName = "CheckZeroAll"
        Me.gccMCChkZeroAll.Name = "gccMCChkZeroAll"
        Me.gccMCChkZeroAll.Visible = True
        Me.gccMCChkZeroAll.OptionsColumn.AllowEdit = False
        Me.gccMCChkBFTB.Caption = "gccMCChkBFTB"
        Me.gccMCChkBFTB.FieldName = "CheckBFTB"
        Me.gccMCChkBFTB.Name = "gccMCChkBFTB"
        Me.gccMCChkBFTB.Visible = True
        Me.gccMCChkBFTB.OptionsColumn.AllowEdit = False
        Me.gccMCChkVal.Caption = "gccMCChkVal"
        Me.gccMCChkVal.FieldName = "CheckVal"
        Me.gccMCChkVal.Name = "gccMCChkVal"
        Me.gccMCChkVal.Visible = True
        Me.gccMCChkVal.OptionsColumn.AllowEdit = False
        Me.gccMCCloseFlag.Caption = "gccMCCloseFlag"
        Me.gccMCCloseFlag.FieldName = "CloseFlag"
        Me.gccMCCloseFlag.Name = "gccMCCloseFlag"
        Me.gccMCCloseFlag.Visible = True
        Me.gccMCCloseFlag.OptionsColumn.AllowEdit = False
        Me.gccMCProgress.Caption = "gccMCProgress"
        Me.gccMCProgress.FieldName = "Progress"
        Me.gccMCProgress.Name = "gccMCProgress"
        Me.gccMCProgress.Visible = True
        Me.gccMCProgress.OptionsColumn.AllowEdit = False
        Me.gccMCProgress.ColumnEdit = Me.RPMCCloseUPProgress
        Me.GridView1.GridControl = Me.GridMain
        Me.GridView1.Name = "GridView1"
        Me.GridView2.GridControl = Me.GridMain
        Me.GridView2.Name = "GridView2"
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        Me.RPCloseUPProgress.Name = "RPCloseUPProgress"
        Me.RPMCCloseUPProgress.Name = "RPMCCloseUPProgress"
        '
        'PanelControl1: the general, success and failure logs of a run
        '
        Me.PanelControl1.Controls.AddRange(New System.Windows.Forms.Control() {Me.MemoEditGeneral, Me.MemoEditSuccess, Me.MemoEditFail})
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Name = "PanelControl1"
        Me.MemoEditFail.Dock = System.Windows.Forms.DockStyle.Left
        Me.MemoEditFail.Name = "MemoEditFail"
        Me.MemoEditFail.Size = New System.Drawing.Size(400, 120)
        Me.MemoEditSuccess.Dock = System.Windows.Forms.DockStyle.Left
        Me.MemoEditSuccess.Name = "MemoEditSuccess"
        Me.MemoEditSuccess.Size = New System.Drawing.Size(400, 120)
        Me.MemoEditGeneral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MemoEditGeneral.Name = "MemoEditGeneral"
        Me.MemoEditGeneral.Size = New System.Drawing.Size(400, 120)
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Horizontal = False
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.GridMain)
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.PanelControl1)
        Me.SplitContainerControl1.SplitterPosition = 420
        '
        'UcRUPProcUnitPricing
        '
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.Controls.Add(Me.grpUnitPricing)
        Me.Name = "UcRUPProcUnitPricing"
        Me.Size = New System.Drawing.Size(1200, 700)
        Me.ResumeLayout(False)

    End Sub


    Friend WithEvents GridBand2 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand3 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btnReOpenUP As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RadioGrpCloseFlag As RadioGroup
    Friend WithEvents CmbFundCycle As FendarenControls.FendarenLookUpEdit
    Friend WithEvents BtnCloseFund As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmbFundGrp As FendarenControls.FendarenLookUpEdit
    Friend WithEvents BtnGenerate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnShow As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DateEditPricingDate As DateEdit
    Friend WithEvents btnInput As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grpUnitPricing As GroupControl
    Friend WithEvents LblFundCycle As LabelControl
    Friend WithEvents LblPricingDate As LabelControl
    Friend WithEvents LblFundCode As LabelControl
    Friend WithEvents btnPayment As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LblPricingMode As LabelControl
    Friend WithEvents cboPricingMode As ComboBoxEdit
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents GridMain As DevExpress.XtraGrid.GridControl
    Friend WithEvents BandedGridView1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents chkSelect As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents qValDate As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents LastValDate As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents Frequency As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents qFundCode As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BuyPrice As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents NAV As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents PriceChange As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents CheckBS As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents CheckTB As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents CheckZero As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents CheckZeroAll As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents CloseFlag As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents FundName As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PanelControl1 As PanelControl
    Friend WithEvents MemoEditGeneral As MemoEdit
    Friend WithEvents MemoEditSuccess As MemoEdit
    Friend WithEvents CheckAll As CheckEdit
    Friend WithEvents MemoEditFail As MemoEdit
    Friend WithEvents CheckAllFunds As CheckEdit
    Friend WithEvents BtnChangeDate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CheckForeign As CheckEdit
    Friend WithEvents btnPriceChange As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnUpdDormant As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnEODLock As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Progress As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents RPCloseUPProgress As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
    Friend WithEvents btnMultiClassSDF As SimpleButton
    Friend WithEvents gvMultiClass As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gccMCValDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccMCFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccMCBuyPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccMCPriceChange As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccMCNAV As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccMCCloseFlag As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccMCFundName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccMCChkZero As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccMCChkTB As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccMCChkBS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccMCChkZeroAll As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccMCFrequency As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccMCLastValDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccMCProgress As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccMCType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccMCBaseFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RPMCCloseUPProgress As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
    Friend WithEvents gccMCGrpValDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnUPJournalSDF As SimpleButton
    Friend WithEvents btnUPMCCur As SimpleButton
    Friend WithEvents gccUnitRatio As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CheckBFTB As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents CheckVal As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccMCChkBFTB As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccMCChkVal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccBaseCurNAV As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCurrencyCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridBand1 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents RadioGrpUTFlag As RadioGroup
    Friend WithEvents RadioGrpUPType As RadioGroup
    Friend WithEvents TotalUnits As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccTotalUnits As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PriceChangeInPerc As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccMCPriceChangeInPerc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnFundIncDist As SimpleButton

    Private path As String
    Private sFile As String
    Private isOpen As Boolean
    Private bFMS As Boolean
    Private InvIndex As MyInvisibleIndexes
End Class
