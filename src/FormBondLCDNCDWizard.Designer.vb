<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormBondLCDNCDWizard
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
        Me.WCBondLCDNCD = New DevExpress.XtraWizard.WizardControl()
        Me.WPGBondSecurity = New DevExpress.XtraWizard.WizardPage()
        Me.LabelChangeEffective = New DevExpress.XtraEditors.LabelControl()
        Me.dtpChangeStart = New DevExpress.XtraEditors.DateEdit()
        Me.ChkChangeBackDate = New DevExpress.XtraEditors.CheckEdit()
        Me.LblNCD = New DevExpress.XtraEditors.LabelControl()
        Me.dtpNCD = New DevExpress.XtraEditors.DateEdit()
        Me.LabelLCD = New DevExpress.XtraEditors.LabelControl()
        Me.dtpLCD = New DevExpress.XtraEditors.DateEdit()
        Me.TxtBndName = New DevExpress.XtraEditors.TextEdit()
        Me.LblBndName = New DevExpress.XtraEditors.LabelControl()
        Me.LblStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.cmbStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.WPGBndCouponTrn = New DevExpress.XtraWizard.WizardPage()
        Me.ChkAvoidChanges = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelReversalDt = New DevExpress.XtraEditors.LabelControl()
        Me.DTPReversalDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblCouponTrn = New DevExpress.XtraEditors.LabelControl()
        Me.GcRelatedTrans = New DevExpress.XtraEditors.GroupControl()
        Me.gcRelatedTrnEdit = New DevExpress.XtraGrid.GridControl()
        Me.gvRelatedTrnEdit = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColEventID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColFundC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccAccDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RdptAccDate = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.gvColUFV = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RcalcUnitFaceValue = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.gccAccInt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RcalcAccruedInt = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.gccLCD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RdtpLCD = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.gccNCD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RdtpNCD = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.RepositoryItemLookUpEdit4 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemCheckEdit4 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RchkSelection = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RdtpValueDate = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.RcmbCPCode = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RcalcPrice = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.RcalcYield = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.RcalcProceed = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.WPGBondMstHst = New DevExpress.XtraWizard.WizardPage()
        Me.GrpMaster = New DevExpress.XtraEditors.GroupControl()
        Me.GcMstHst = New DevExpress.XtraGrid.GridControl()
        Me.GVMstHSt = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColMasterID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccHistDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemDateEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.gvColMstFund = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColMstUFV = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCalcEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.GcAccruedInterest = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCalcEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.gccMstLCD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemDateEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.gccMstNCD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemDateEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RepositoryItemCheckEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RepositoryItemDateEdit4 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.RepositoryItemLookUpEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemCalcEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.RepositoryItemCalcEdit4 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.RepositoryItemCalcEdit5 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GrpTransChanged = New DevExpress.XtraEditors.GroupControl()
        Me.GCChangedTrans = New DevExpress.XtraGrid.GridControl()
        Me.GVChangedTrans = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColEventID1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColFundC1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccAccDate1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemDateEdit5 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.gccAccInterest1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCalcEdit7 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.gccMasterBuyID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemDateEdit6 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.RepositoryItemDateEdit7 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.RepositoryItemCheckEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RepositoryItemCheckEdit5 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RepositoryItemDateEdit8 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.RepositoryItemLookUpEdit5 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemCalcEdit8 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.RepositoryItemCalcEdit9 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.RepositoryItemCalcEdit6 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.RepositoryItemCalcEdit10 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.GridView6 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridView7 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.LblProcess2 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.LblProcess = New DevExpress.XtraEditors.LabelControl()
        Me.BtnRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.btnProcess = New DevExpress.XtraEditors.SimpleButton()
        Me.WelcomeWizardPage = New DevExpress.XtraWizard.WelcomeWizardPage()
        Me.CompletionWizardPageLCDNCD = New DevExpress.XtraWizard.CompletionWizardPage()
        CType(Me.WCBondLCDNCD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WCBondLCDNCD.SuspendLayout()
        Me.WPGBondSecurity.SuspendLayout()
        CType(Me.dtpChangeStart.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpChangeStart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkChangeBackDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpNCD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpNCD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpLCD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpLCD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtBndName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WPGBndCouponTrn.SuspendLayout()
        CType(Me.ChkAvoidChanges.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTPReversalDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTPReversalDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GcRelatedTrans, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GcRelatedTrans.SuspendLayout()
        CType(Me.gcRelatedTrnEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvRelatedTrnEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RdptAccDate.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RdptAccDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RcalcUnitFaceValue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RcalcAccruedInt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RdtpLCD.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RdtpLCD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RdtpNCD.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RdtpNCD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RchkSelection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RdtpValueDate.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RdtpValueDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RcmbCPCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RcalcPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RcalcYield, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RcalcProceed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WPGBondMstHst.SuspendLayout()
        CType(Me.GrpMaster, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpMaster.SuspendLayout()
        CType(Me.GcMstHst, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GVMstHSt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit2.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit3.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit4.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpTransChanged, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpTransChanged.SuspendLayout()
        CType(Me.GCChangedTrans, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GVChangedTrans, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit5.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit6.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit7.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit8.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.SuspendLayout()
        '
        'WCBondLCDNCD
        '
        Me.WCBondLCDNCD.Controls.Add(Me.WPGBondSecurity)
        Me.WCBondLCDNCD.Controls.Add(Me.WPGBndCouponTrn)
        Me.WCBondLCDNCD.Controls.Add(Me.WPGBondMstHst)
        Me.WCBondLCDNCD.Controls.Add(Me.WelcomeWizardPage)
        Me.WCBondLCDNCD.Controls.Add(Me.CompletionWizardPageLCDNCD)
        Me.WCBondLCDNCD.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WCBondLCDNCD.Name = "WCBondLCDNCD"
        Me.WCBondLCDNCD.Pages.AddRange(New DevExpress.XtraWizard.BaseWizardPage() {Me.WelcomeWizardPage, Me.WPGBondSecurity, Me.WPGBndCouponTrn, Me.WPGBondMstHst, Me.CompletionWizardPageLCDNCD})
        Me.WCBondLCDNCD.Size = New System.Drawing.Size(635, 479)
        '
        'WPGBondSecurity
        '
        Me.WPGBondSecurity.Controls.Add(Me.LabelChangeEffective)
        Me.WPGBondSecurity.Controls.Add(Me.dtpChangeStart)
        Me.WPGBondSecurity.Controls.Add(Me.ChkChangeBackDate)
        Me.WPGBondSecurity.Controls.Add(Me.LblNCD)
        Me.WPGBondSecurity.Controls.Add(Me.dtpNCD)
        Me.WPGBondSecurity.Controls.Add(Me.LabelLCD)
        Me.WPGBondSecurity.Controls.Add(Me.dtpLCD)
        Me.WPGBondSecurity.Controls.Add(Me.TxtBndName)
        Me.WPGBondSecurity.Controls.Add(Me.LblBndName)
        Me.WPGBondSecurity.Controls.Add(Me.LblStockCode)
        Me.WPGBondSecurity.Controls.Add(Me.cmbStockCode)
        Me.WPGBondSecurity.Name = "WPGBondSecurity"
        Me.WPGBondSecurity.Size = New System.Drawing.Size(603, 336)
        '
        'LabelChangeEffective
        '
        Me.LabelChangeEffective.Location = New System.Drawing.Point(20, 123)
        Me.LabelChangeEffective.Name = "LabelChangeEffective"
        Me.LabelChangeEffective.Size = New System.Drawing.Size(105, 13)
        Me.LabelChangeEffective.TabIndex = 63
        Me.LabelChangeEffective.Text = "LabelChangeEffective"
        '
        'dtpChangeStart
        '
        Me.dtpChangeStart.EditValue = Nothing
        Me.dtpChangeStart.Location = New System.Drawing.Point(120, 120)
        Me.dtpChangeStart.Name = "dtpChangeStart"
        Me.dtpChangeStart.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpChangeStart.Properties.Appearance.Options.UseBackColor = True
        Me.dtpChangeStart.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpChangeStart.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpChangeStart.Size = New System.Drawing.Size(137, 20)
        Me.dtpChangeStart.TabIndex = 62
        '
        'ChkChangeBackDate
        '
        Me.ChkChangeBackDate.Location = New System.Drawing.Point(266, 119)
        Me.ChkChangeBackDate.Name = "ChkChangeBackDate"
        Me.ChkChangeBackDate.Properties.Caption = "ChkChangeBackDate"
        Me.ChkChangeBackDate.Size = New System.Drawing.Size(150, 18)
        Me.ChkChangeBackDate.TabIndex = 61
        '
        'LblNCD
        '
        Me.LblNCD.Location = New System.Drawing.Point(20, 97)
        Me.LblNCD.Name = "LblNCD"
        Me.LblNCD.Size = New System.Drawing.Size(34, 13)
        Me.LblNCD.TabIndex = 60
        Me.LblNCD.Text = "LblNCD"
        '
        'dtpNCD
        '
        Me.dtpNCD.EditValue = Nothing
        Me.dtpNCD.Location = New System.Drawing.Point(120, 94)
        Me.dtpNCD.Name = "dtpNCD"
        Me.dtpNCD.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpNCD.Properties.Appearance.Options.UseBackColor = True
        Me.dtpNCD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpNCD.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpNCD.Size = New System.Drawing.Size(137, 20)
        Me.dtpNCD.TabIndex = 58
        '
        'LabelLCD
        '
        Me.LabelLCD.Location = New System.Drawing.Point(20, 71)
        Me.LabelLCD.Name = "LabelLCD"
        Me.LabelLCD.Size = New System.Drawing.Size(44, 13)
        Me.LabelLCD.TabIndex = 59
        Me.LabelLCD.Text = "LabelLCD"
        '
        'dtpLCD
        '
        Me.dtpLCD.EditValue = Nothing
        Me.dtpLCD.Location = New System.Drawing.Point(120, 68)
        Me.dtpLCD.Name = "dtpLCD"
        Me.dtpLCD.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpLCD.Properties.Appearance.Options.UseBackColor = True
        Me.dtpLCD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpLCD.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpLCD.Size = New System.Drawing.Size(137, 20)
        Me.dtpLCD.TabIndex = 57
        '
        'TxtBndName
        '
        Me.TxtBndName.Location = New System.Drawing.Point(120, 42)
        Me.TxtBndName.Name = "TxtBndName"
        Me.TxtBndName.Properties.ReadOnly = True
        Me.TxtBndName.Size = New System.Drawing.Size(327, 20)
        Me.TxtBndName.TabIndex = 55
        '
        'LblBndName
        '
        Me.LblBndName.Location = New System.Drawing.Point(20, 45)
        Me.LblBndName.Name = "LblBndName"
        Me.LblBndName.Size = New System.Drawing.Size(54, 13)
        Me.LblBndName.TabIndex = 56
        Me.LblBndName.Text = "Bond Name"
        '
        'LblStockCode
        '
        Me.LblStockCode.Location = New System.Drawing.Point(20, 19)
        Me.LblStockCode.Name = "LblStockCode"
        Me.LblStockCode.Size = New System.Drawing.Size(64, 13)
        Me.LblStockCode.TabIndex = 52
        Me.LblStockCode.Text = "LblStockCode"
        '
        'cmbStockCode
        '
        Me.cmbStockCode.Location = New System.Drawing.Point(120, 16)
        Me.cmbStockCode.Name = "cmbStockCode"
        Me.cmbStockCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbStockCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbStockCode.Properties.DropDownRows = 8
        Me.cmbStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbStockCode.Properties.HotTrackItems = False
        Me.cmbStockCode.Properties.NullText = ""
        Me.cmbStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbStockCode.Size = New System.Drawing.Size(137, 20)
        Me.cmbStockCode.TabIndex = 51
        '
        'WPGBndCouponTrn
        '
        Me.WPGBndCouponTrn.Controls.Add(Me.ChkAvoidChanges)
        Me.WPGBndCouponTrn.Controls.Add(Me.LabelReversalDt)
        Me.WPGBndCouponTrn.Controls.Add(Me.DTPReversalDate)
        Me.WPGBndCouponTrn.Controls.Add(Me.LblCouponTrn)
        Me.WPGBndCouponTrn.Controls.Add(Me.GcRelatedTrans)
        Me.WPGBndCouponTrn.Name = "WPGBndCouponTrn"
        Me.WPGBndCouponTrn.Size = New System.Drawing.Size(603, 336)
        Me.WPGBndCouponTrn.Text = "WPGBndCouponTrn"
        '
        'ChkAvoidChanges
        '
        Me.ChkAvoidChanges.Location = New System.Drawing.Point(14, 312)
        Me.ChkAvoidChanges.Name = "ChkAvoidChanges"
        Me.ChkAvoidChanges.Properties.Caption = "ChkAvoidChanges"
        Me.ChkAvoidChanges.Size = New System.Drawing.Size(509, 18)
        Me.ChkAvoidChanges.TabIndex = 65
        '
        'LabelReversalDt
        '
        Me.LabelReversalDt.Location = New System.Drawing.Point(14, 231)
        Me.LabelReversalDt.Name = "LabelReversalDt"
        Me.LabelReversalDt.Size = New System.Drawing.Size(66, 13)
        Me.LabelReversalDt.TabIndex = 64
        Me.LabelReversalDt.Text = "LabelControl1"
        '
        'DTPReversalDate
        '
        Me.DTPReversalDate.EditValue = Nothing
        Me.DTPReversalDate.Location = New System.Drawing.Point(101, 228)
        Me.DTPReversalDate.Name = "DTPReversalDate"
        Me.DTPReversalDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.DTPReversalDate.Properties.Appearance.Options.UseBackColor = True
        Me.DTPReversalDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DTPReversalDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DTPReversalDate.Size = New System.Drawing.Size(150, 20)
        Me.DTPReversalDate.TabIndex = 63
        '
        'LblCouponTrn
        '
        Me.LblCouponTrn.Location = New System.Drawing.Point(14, 201)
        Me.LblCouponTrn.Name = "LblCouponTrn"
        Me.LblCouponTrn.Size = New System.Drawing.Size(66, 13)
        Me.LblCouponTrn.TabIndex = 62
        Me.LblCouponTrn.Text = "LblCouponTrn"
        '
        'GcRelatedTrans
        '
        Me.GcRelatedTrans.Controls.Add(Me.gcRelatedTrnEdit)
        Me.GcRelatedTrans.Dock = System.Windows.Forms.DockStyle.Top
        Me.GcRelatedTrans.Location = New System.Drawing.Point(0, 0)
        Me.GcRelatedTrans.Name = "GcRelatedTrans"
        Me.GcRelatedTrans.Size = New System.Drawing.Size(603, 185)
        Me.GcRelatedTrans.TabIndex = 61
        Me.GcRelatedTrans.Text = "GcRelatedTrans"
        '
        'gcRelatedTrnEdit
        '
        Me.gcRelatedTrnEdit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcRelatedTrnEdit.Location = New System.Drawing.Point(2, 23)
        Me.gcRelatedTrnEdit.MainView = Me.gvRelatedTrnEdit
        Me.gcRelatedTrnEdit.Name = "gcRelatedTrnEdit"
        Me.gcRelatedTrnEdit.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemLookUpEdit4, Me.RdtpLCD, Me.RdtpNCD, Me.RepositoryItemCheckEdit4, Me.RchkSelection, Me.RdtpValueDate, Me.RcmbCPCode, Me.RcalcPrice, Me.RcalcYield, Me.RcalcUnitFaceValue, Me.RcalcProceed, Me.RcalcAccruedInt, Me.RdptAccDate})
        Me.gcRelatedTrnEdit.Size = New System.Drawing.Size(599, 160)
        Me.gcRelatedTrnEdit.TabIndex = 57
        Me.gcRelatedTrnEdit.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvRelatedTrnEdit, Me.GridView4, Me.GridView2})
        '
        'gvRelatedTrnEdit
        '
        Me.gvRelatedTrnEdit.Appearance.TopNewRow.BackColor = System.Drawing.Color.Silver
        Me.gvRelatedTrnEdit.Appearance.TopNewRow.Options.UseBackColor = True
        Me.gvRelatedTrnEdit.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.gvRelatedTrnEdit.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColEventID, Me.gvColFundC, Me.gccAccDate, Me.gvColUFV, Me.gccAccInt, Me.gccLCD, Me.gccNCD})
        Me.gvRelatedTrnEdit.GridControl = Me.gcRelatedTrnEdit
        Me.gvRelatedTrnEdit.IndicatorWidth = 30
        Me.gvRelatedTrnEdit.Name = "gvRelatedTrnEdit"
        Me.gvRelatedTrnEdit.OptionsBehavior.AutoExpandAllGroups = True
        Me.gvRelatedTrnEdit.OptionsCustomization.AllowGroup = False
        Me.gvRelatedTrnEdit.OptionsPrint.ExpandAllDetails = True
        Me.gvRelatedTrnEdit.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvRelatedTrnEdit.OptionsView.ColumnAutoWidth = False
        Me.gvRelatedTrnEdit.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.CheckBoxListWithSearch
        Me.gvRelatedTrnEdit.OptionsView.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways
        Me.gvRelatedTrnEdit.OptionsView.ShowChildrenInGroupPanel = True
        Me.gvRelatedTrnEdit.OptionsView.ShowGroupPanel = False
        '
        'gvColEventID
        '
        Me.gvColEventID.Caption = "gvColEventID"
        Me.gvColEventID.FieldName = "qEventTrxID"
        Me.gvColEventID.Name = "gvColEventID"
        Me.gvColEventID.OptionsColumn.AllowEdit = False
        Me.gvColEventID.Visible = True
        Me.gvColEventID.VisibleIndex = 0
        Me.gvColEventID.Width = 91
        '
        'gvColFundC
        '
        Me.gvColFundC.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.gvColFundC.AppearanceCell.Options.UseForeColor = True
        Me.gvColFundC.Caption = "gvColFundC"
        Me.gvColFundC.FieldName = "qFundCode"
        Me.gvColFundC.Name = "gvColFundC"
        Me.gvColFundC.OptionsColumn.AllowEdit = False
        Me.gvColFundC.Tag = ""
        Me.gvColFundC.Visible = True
        Me.gvColFundC.VisibleIndex = 1
        Me.gvColFundC.Width = 82
        '
        'gccAccDate
        '
        Me.gccAccDate.Caption = "gccAccDate"
        Me.gccAccDate.ColumnEdit = Me.RdptAccDate
        Me.gccAccDate.FieldName = "AccDate"
        Me.gccAccDate.Name = "gccAccDate"
        Me.gccAccDate.OptionsColumn.AllowEdit = False
        Me.gccAccDate.Visible = True
        Me.gccAccDate.VisibleIndex = 3
        '
        'RdptAccDate
        '
        Me.RdptAccDate.AutoHeight = False
        Me.RdptAccDate.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RdptAccDate.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RdptAccDate.Name = "RdptAccDate"
        '
        'gvColUFV
        '
        Me.gvColUFV.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.gvColUFV.AppearanceCell.Options.UseForeColor = True
        Me.gvColUFV.Caption = "gvColUFV"
        Me.gvColUFV.ColumnEdit = Me.RcalcUnitFaceValue
        Me.gvColUFV.DisplayFormat.FormatString = "{0:n}"
        Me.gvColUFV.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColUFV.FieldName = "UnitFaceValue"
        Me.gvColUFV.Name = "gvColUFV"
        Me.gvColUFV.OptionsColumn.AllowEdit = False
        Me.gvColUFV.ToolTip = "Key in the Unit for this transaction"
        Me.gvColUFV.Visible = True
        Me.gvColUFV.VisibleIndex = 2
        Me.gvColUFV.Width = 104
        '
        'RcalcUnitFaceValue
        '
        Me.RcalcUnitFaceValue.AutoHeight = False
        Me.RcalcUnitFaceValue.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RcalcUnitFaceValue.Name = "RcalcUnitFaceValue"
        '
        'gccAccInt
        '
        Me.gccAccInt.Caption = "Accrued Interest"
        Me.gccAccInt.ColumnEdit = Me.RcalcAccruedInt
        Me.gccAccInt.DisplayFormat.FormatString = "{0:n}"
        Me.gccAccInt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccAccInt.FieldName = "SCNetProceed"
        Me.gccAccInt.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.gccAccInt.Name = "gccAccInt"
        Me.gccAccInt.OptionsColumn.AllowEdit = False
        Me.gccAccInt.Visible = True
        Me.gccAccInt.VisibleIndex = 4
        Me.gccAccInt.Width = 111
        '
        'RcalcAccruedInt
        '
        Me.RcalcAccruedInt.AutoHeight = False
        Me.RcalcAccruedInt.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RcalcAccruedInt.Name = "RcalcAccruedInt"
        '
        'gccLCD
        '
        Me.gccLCD.Caption = "gccLCD"
        Me.gccLCD.ColumnEdit = Me.RdtpLCD
        Me.gccLCD.FieldName = "LCD"
        Me.gccLCD.Name = "gccLCD"
        Me.gccLCD.OptionsColumn.AllowEdit = False
        Me.gccLCD.Visible = True
        Me.gccLCD.VisibleIndex = 5
        Me.gccLCD.Width = 49
        '
        'RdtpLCD
        '
        Me.RdtpLCD.AutoHeight = False
        Me.RdtpLCD.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RdtpLCD.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RdtpLCD.Name = "RdtpLCD"
        '
        'gccNCD
        '
        Me.gccNCD.Caption = "gccNCD"
        Me.gccNCD.ColumnEdit = Me.RdtpNCD
        Me.gccNCD.FieldName = "NCD"
        Me.gccNCD.Name = "gccNCD"
        Me.gccNCD.OptionsColumn.AllowEdit = False
        Me.gccNCD.Visible = True
        Me.gccNCD.VisibleIndex = 6
        Me.gccNCD.Width = 51
        '
        'RdtpNCD
        '
        Me.RdtpNCD.AutoHeight = False
        Me.RdtpNCD.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RdtpNCD.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RdtpNCD.Name = "RdtpNCD"
        '
        'RepositoryItemLookUpEdit4
        '
        Me.RepositoryItemLookUpEdit4.AutoHeight = False
        Me.RepositoryItemLookUpEdit4.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemLookUpEdit4.DisplayMember = "FundName"
        Me.RepositoryItemLookUpEdit4.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.RepositoryItemLookUpEdit4.Name = "RepositoryItemLookUpEdit4"
        Me.RepositoryItemLookUpEdit4.NullText = ""
        Me.RepositoryItemLookUpEdit4.PopupFormMinSize = New System.Drawing.Size(230, 80)
        Me.RepositoryItemLookUpEdit4.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.RepositoryItemLookUpEdit4.ValueMember = "qFundCode"
        '
        'RepositoryItemCheckEdit4
        '
        Me.RepositoryItemCheckEdit4.AutoHeight = False
        Me.RepositoryItemCheckEdit4.Caption = "Check"
        Me.RepositoryItemCheckEdit4.Name = "RepositoryItemCheckEdit4"
        '
        'RchkSelection
        '
        Me.RchkSelection.AutoHeight = False
        Me.RchkSelection.Caption = "Check"
        Me.RchkSelection.Name = "RchkSelection"
        '
        'RdtpValueDate
        '
        Me.RdtpValueDate.AutoHeight = False
        Me.RdtpValueDate.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RdtpValueDate.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RdtpValueDate.Name = "RdtpValueDate"
        '
        'RcmbCPCode
        '
        Me.RcmbCPCode.AutoHeight = False
        Me.RcmbCPCode.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Down)})
        Me.RcmbCPCode.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.RcmbCPCode.Name = "RcmbCPCode"
        Me.RcmbCPCode.NullText = ""
        '
        'RcalcPrice
        '
        Me.RcalcPrice.AutoHeight = False
        Me.RcalcPrice.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RcalcPrice.Name = "RcalcPrice"
        '
        'RcalcYield
        '
        Me.RcalcYield.AutoHeight = False
        Me.RcalcYield.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RcalcYield.Name = "RcalcYield"
        '
        'RcalcProceed
        '
        Me.RcalcProceed.AutoHeight = False
        Me.RcalcProceed.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RcalcProceed.Name = "RcalcProceed"
        '
        'GridView4
        '
        Me.GridView4.GridControl = Me.gcRelatedTrnEdit
        Me.GridView4.Name = "GridView4"
        '
        'GridView2
        '
        Me.GridView2.GridControl = Me.gcRelatedTrnEdit
        Me.GridView2.Name = "GridView2"
        '
        'WPGBondMstHst
        '
        Me.WPGBondMstHst.Controls.Add(Me.GrpMaster)
        Me.WPGBondMstHst.Controls.Add(Me.GrpTransChanged)
        Me.WPGBondMstHst.Controls.Add(Me.PanelControl1)
        Me.WPGBondMstHst.Name = "WPGBondMstHst"
        Me.WPGBondMstHst.Size = New System.Drawing.Size(603, 336)
        '
        'GrpMaster
        '
        Me.GrpMaster.Controls.Add(Me.GcMstHst)
        Me.GrpMaster.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpMaster.Location = New System.Drawing.Point(0, 168)
        Me.GrpMaster.Name = "GrpMaster"
        Me.GrpMaster.Size = New System.Drawing.Size(603, 168)
        Me.GrpMaster.TabIndex = 64
        Me.GrpMaster.Text = "GrpMaster"
        '
        'GcMstHst
        '
        Me.GcMstHst.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GcMstHst.Location = New System.Drawing.Point(2, 23)
        Me.GcMstHst.MainView = Me.GVMstHSt
        Me.GcMstHst.Name = "GcMstHst"
        Me.GcMstHst.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemLookUpEdit1, Me.RepositoryItemDateEdit2, Me.RepositoryItemDateEdit3, Me.RepositoryItemCheckEdit1, Me.RepositoryItemCheckEdit2, Me.RepositoryItemDateEdit4, Me.RepositoryItemLookUpEdit2, Me.RepositoryItemCalcEdit3, Me.RepositoryItemCalcEdit4, Me.RepositoryItemCalcEdit1, Me.RepositoryItemCalcEdit5, Me.RepositoryItemCalcEdit2, Me.RepositoryItemDateEdit1})
        Me.GcMstHst.Size = New System.Drawing.Size(599, 143)
        Me.GcMstHst.TabIndex = 57
        Me.GcMstHst.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GVMstHSt, Me.GridView3, Me.GridView1})
        '
        'GVMstHSt
        '
        Me.GVMstHSt.Appearance.TopNewRow.BackColor = System.Drawing.Color.Silver
        Me.GVMstHSt.Appearance.TopNewRow.Options.UseBackColor = True
        Me.GVMstHSt.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.GVMstHSt.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColMasterID, Me.gccHistDate, Me.gvColMstFund, Me.gvColMstUFV, Me.GcAccruedInterest, Me.gccMstLCD, Me.gccMstNCD})
        Me.GVMstHSt.GridControl = Me.GcMstHst
        Me.GVMstHSt.IndicatorWidth = 30
        Me.GVMstHSt.Name = "GVMstHSt"
        Me.GVMstHSt.OptionsBehavior.AutoExpandAllGroups = True
        Me.GVMstHSt.OptionsCustomization.AllowGroup = False
        Me.GVMstHSt.OptionsPrint.ExpandAllDetails = True
        Me.GVMstHSt.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.GVMstHSt.OptionsView.ColumnAutoWidth = False
        Me.GVMstHSt.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.CheckBoxListWithSearch
        Me.GVMstHSt.OptionsView.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways
        Me.GVMstHSt.OptionsView.ShowChildrenInGroupPanel = True
        Me.GVMstHSt.OptionsView.ShowGroupPanel = False
        Me.GVMstHSt.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gvColMasterID, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gccHistDate, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'gvColMasterID
        '
        Me.gvColMasterID.Caption = "gvColMasterID"
        Me.gvColMasterID.FieldName = "qMasterID"
        Me.gvColMasterID.Name = "gvColMasterID"
        Me.gvColMasterID.OptionsColumn.AllowEdit = False
        Me.gvColMasterID.Visible = True
        Me.gvColMasterID.VisibleIndex = 0
        Me.gvColMasterID.Width = 91
        '
        'gccHistDate
        '
        Me.gccHistDate.Caption = "gccHistDate"
        Me.gccHistDate.ColumnEdit = Me.RepositoryItemDateEdit1
        Me.gccHistDate.FieldName = "HistoryDate"
        Me.gccHistDate.Name = "gccHistDate"
        Me.gccHistDate.OptionsColumn.AllowEdit = False
        Me.gccHistDate.Visible = True
        Me.gccHistDate.VisibleIndex = 1
        '
        'RepositoryItemDateEdit1
        '
        Me.RepositoryItemDateEdit1.AutoHeight = False
        Me.RepositoryItemDateEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit1.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemDateEdit1.Name = "RepositoryItemDateEdit1"
        '
        'gvColMstFund
        '
        Me.gvColMstFund.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.gvColMstFund.AppearanceCell.Options.UseForeColor = True
        Me.gvColMstFund.Caption = "gvColFundC"
        Me.gvColMstFund.FieldName = "qFundCode"
        Me.gvColMstFund.Name = "gvColMstFund"
        Me.gvColMstFund.OptionsColumn.AllowEdit = False
        Me.gvColMstFund.Tag = ""
        Me.gvColMstFund.Visible = True
        Me.gvColMstFund.VisibleIndex = 2
        Me.gvColMstFund.Width = 67
        '
        'gvColMstUFV
        '
        Me.gvColMstUFV.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.gvColMstUFV.AppearanceCell.Options.UseForeColor = True
        Me.gvColMstUFV.Caption = "gvColUFV"
        Me.gvColMstUFV.ColumnEdit = Me.RepositoryItemCalcEdit1
        Me.gvColMstUFV.DisplayFormat.FormatString = "{0:n}"
        Me.gvColMstUFV.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColMstUFV.FieldName = "UnitFaceValue"
        Me.gvColMstUFV.Name = "gvColMstUFV"
        Me.gvColMstUFV.OptionsColumn.AllowEdit = False
        Me.gvColMstUFV.ToolTip = "Key in the Unit for this transaction"
        Me.gvColMstUFV.Visible = True
        Me.gvColMstUFV.VisibleIndex = 3
        Me.gvColMstUFV.Width = 81
        '
        'RepositoryItemCalcEdit1
        '
        Me.RepositoryItemCalcEdit1.AutoHeight = False
        Me.RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        '
        'GcAccruedInterest
        '
        Me.GcAccruedInterest.Caption = "GcAccruedInterest"
        Me.GcAccruedInterest.ColumnEdit = Me.RepositoryItemCalcEdit2
        Me.GcAccruedInterest.DisplayFormat.FormatString = "{0:n}"
        Me.GcAccruedInterest.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GcAccruedInterest.FieldName = "AccruedInterest"
        Me.GcAccruedInterest.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.GcAccruedInterest.Name = "GcAccruedInterest"
        Me.GcAccruedInterest.OptionsColumn.AllowEdit = False
        Me.GcAccruedInterest.Visible = True
        Me.GcAccruedInterest.VisibleIndex = 4
        Me.GcAccruedInterest.Width = 79
        '
        'RepositoryItemCalcEdit2
        '
        Me.RepositoryItemCalcEdit2.AutoHeight = False
        Me.RepositoryItemCalcEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit2.Name = "RepositoryItemCalcEdit2"
        '
        'gccMstLCD
        '
        Me.gccMstLCD.Caption = "gccLCD"
        Me.gccMstLCD.ColumnEdit = Me.RepositoryItemDateEdit2
        Me.gccMstLCD.FieldName = "LCD"
        Me.gccMstLCD.Name = "gccMstLCD"
        Me.gccMstLCD.OptionsColumn.AllowEdit = False
        Me.gccMstLCD.Visible = True
        Me.gccMstLCD.VisibleIndex = 5
        Me.gccMstLCD.Width = 49
        '
        'RepositoryItemDateEdit2
        '
        Me.RepositoryItemDateEdit2.AutoHeight = False
        Me.RepositoryItemDateEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit2.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemDateEdit2.Name = "RepositoryItemDateEdit2"
        '
        'gccMstNCD
        '
        Me.gccMstNCD.Caption = "gccNCD"
        Me.gccMstNCD.ColumnEdit = Me.RepositoryItemDateEdit3
        Me.gccMstNCD.FieldName = "NCD"
        Me.gccMstNCD.Name = "gccMstNCD"
        Me.gccMstNCD.OptionsColumn.AllowEdit = False
        Me.gccMstNCD.Visible = True
        Me.gccMstNCD.VisibleIndex = 6
        Me.gccMstNCD.Width = 51
        '
        'RepositoryItemDateEdit3
        '
        Me.RepositoryItemDateEdit3.AutoHeight = False
        Me.RepositoryItemDateEdit3.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit3.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemDateEdit3.Name = "RepositoryItemDateEdit3"
        '
        'RepositoryItemLookUpEdit1
        '
        Me.RepositoryItemLookUpEdit1.AutoHeight = False
        Me.RepositoryItemLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemLookUpEdit1.DisplayMember = "FundName"
        Me.RepositoryItemLookUpEdit1.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
        Me.RepositoryItemLookUpEdit1.NullText = ""
        Me.RepositoryItemLookUpEdit1.PopupFormMinSize = New System.Drawing.Size(230, 80)
        Me.RepositoryItemLookUpEdit1.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.RepositoryItemLookUpEdit1.ValueMember = "qFundCode"
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Caption = "Check"
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'RepositoryItemCheckEdit2
        '
        Me.RepositoryItemCheckEdit2.AutoHeight = False
        Me.RepositoryItemCheckEdit2.Caption = "Check"
        Me.RepositoryItemCheckEdit2.Name = "RepositoryItemCheckEdit2"
        '
        'RepositoryItemDateEdit4
        '
        Me.RepositoryItemDateEdit4.AutoHeight = False
        Me.RepositoryItemDateEdit4.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit4.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemDateEdit4.Name = "RepositoryItemDateEdit4"
        '
        'RepositoryItemLookUpEdit2
        '
        Me.RepositoryItemLookUpEdit2.AutoHeight = False
        Me.RepositoryItemLookUpEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Down)})
        Me.RepositoryItemLookUpEdit2.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.RepositoryItemLookUpEdit2.Name = "RepositoryItemLookUpEdit2"
        Me.RepositoryItemLookUpEdit2.NullText = ""
        '
        'RepositoryItemCalcEdit3
        '
        Me.RepositoryItemCalcEdit3.AutoHeight = False
        Me.RepositoryItemCalcEdit3.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit3.Name = "RepositoryItemCalcEdit3"
        '
        'RepositoryItemCalcEdit4
        '
        Me.RepositoryItemCalcEdit4.AutoHeight = False
        Me.RepositoryItemCalcEdit4.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit4.Name = "RepositoryItemCalcEdit4"
        '
        'RepositoryItemCalcEdit5
        '
        Me.RepositoryItemCalcEdit5.AutoHeight = False
        Me.RepositoryItemCalcEdit5.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit5.Name = "RepositoryItemCalcEdit5"
        '
        'GridView3
        '
        Me.GridView3.GridControl = Me.GcMstHst
        Me.GridView3.Name = "GridView3"
        '
        'GridView1
        '
        Me.GridView1.GridControl = Me.GcMstHst
        Me.GridView1.Name = "GridView1"
        '
        'GrpTransChanged
        '
        Me.GrpTransChanged.Controls.Add(Me.GCChangedTrans)
        Me.GrpTransChanged.Dock = System.Windows.Forms.DockStyle.Top
        Me.GrpTransChanged.Location = New System.Drawing.Point(0, 41)
        Me.GrpTransChanged.Name = "GrpTransChanged"
        Me.GrpTransChanged.Size = New System.Drawing.Size(603, 127)
        Me.GrpTransChanged.TabIndex = 68
        Me.GrpTransChanged.Text = "GrpTransChanged"
        '
        'GCChangedTrans
        '
        Me.GCChangedTrans.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GCChangedTrans.Location = New System.Drawing.Point(2, 23)
        Me.GCChangedTrans.MainView = Me.GVChangedTrans
        Me.GCChangedTrans.Name = "GCChangedTrans"
        Me.GCChangedTrans.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemLookUpEdit3, Me.RepositoryItemDateEdit6, Me.RepositoryItemDateEdit7, Me.RepositoryItemCheckEdit3, Me.RepositoryItemCheckEdit5, Me.RepositoryItemDateEdit8, Me.RepositoryItemLookUpEdit5, Me.RepositoryItemCalcEdit8, Me.RepositoryItemCalcEdit9, Me.RepositoryItemCalcEdit6, Me.RepositoryItemCalcEdit10, Me.RepositoryItemCalcEdit7, Me.RepositoryItemDateEdit5})
        Me.GCChangedTrans.Size = New System.Drawing.Size(599, 102)
        Me.GCChangedTrans.TabIndex = 58
        Me.GCChangedTrans.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GVChangedTrans, Me.GridView6, Me.GridView7})
        '
        'GVChangedTrans
        '
        Me.GVChangedTrans.Appearance.TopNewRow.BackColor = System.Drawing.Color.Silver
        Me.GVChangedTrans.Appearance.TopNewRow.Options.UseBackColor = True
        Me.GVChangedTrans.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.GVChangedTrans.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColEventID1, Me.gvColFundC1, Me.gccAccDate1, Me.gccAccInterest1, Me.gccMasterBuyID})
        Me.GVChangedTrans.GridControl = Me.GCChangedTrans
        Me.GVChangedTrans.IndicatorWidth = 30
        Me.GVChangedTrans.Name = "GVChangedTrans"
        Me.GVChangedTrans.OptionsBehavior.AutoExpandAllGroups = True
        Me.GVChangedTrans.OptionsCustomization.AllowGroup = False
        Me.GVChangedTrans.OptionsPrint.ExpandAllDetails = True
        Me.GVChangedTrans.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.GVChangedTrans.OptionsView.ColumnAutoWidth = False
        Me.GVChangedTrans.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.CheckBoxListWithSearch
        Me.GVChangedTrans.OptionsView.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways
        Me.GVChangedTrans.OptionsView.ShowChildrenInGroupPanel = True
        Me.GVChangedTrans.OptionsView.ShowGroupPanel = False
        '
        'gvColEventID1
        '
        Me.gvColEventID1.Caption = "gvColEventID"
        Me.gvColEventID1.FieldName = "qEventTrxID"
        Me.gvColEventID1.Name = "gvColEventID1"
        Me.gvColEventID1.OptionsColumn.AllowEdit = False
        Me.gvColEventID1.Visible = True
        Me.gvColEventID1.VisibleIndex = 0
        Me.gvColEventID1.Width = 91
        '
        'gvColFundC1
        '
        Me.gvColFundC1.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.gvColFundC1.AppearanceCell.Options.UseForeColor = True
        Me.gvColFundC1.Caption = "gvColFundC"
        Me.gvColFundC1.FieldName = "qFundCode"
        Me.gvColFundC1.Name = "gvColFundC1"
        Me.gvColFundC1.OptionsColumn.AllowEdit = False
        Me.gvColFundC1.Tag = ""
        Me.gvColFundC1.Visible = True
        Me.gvColFundC1.VisibleIndex = 1
        Me.gvColFundC1.Width = 82
        '
        'gccAccDate1
        '
        Me.gccAccDate1.Caption = "gccAccDate"
        Me.gccAccDate1.ColumnEdit = Me.RepositoryItemDateEdit5
        Me.gccAccDate1.FieldName = "AccDate"
        Me.gccAccDate1.Name = "gccAccDate1"
        Me.gccAccDate1.OptionsColumn.AllowEdit = False
        Me.gccAccDate1.Visible = True
        Me.gccAccDate1.VisibleIndex = 2
        '
        'RepositoryItemDateEdit5
        '
        Me.RepositoryItemDateEdit5.AutoHeight = False
        Me.RepositoryItemDateEdit5.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit5.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemDateEdit5.Name = "RepositoryItemDateEdit5"
        '
        'gccAccInterest1
        '
        Me.gccAccInterest1.Caption = "Accrued Interest"
        Me.gccAccInterest1.ColumnEdit = Me.RepositoryItemCalcEdit7
        Me.gccAccInterest1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccAccInterest1.FieldName = "SCNetProceed"
        Me.gccAccInterest1.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.gccAccInterest1.Name = "gccAccInterest1"
        Me.gccAccInterest1.OptionsColumn.AllowEdit = False
        Me.gccAccInterest1.Visible = True
        Me.gccAccInterest1.VisibleIndex = 3
        Me.gccAccInterest1.Width = 111
        '
        'RepositoryItemCalcEdit7
        '
        Me.RepositoryItemCalcEdit7.AutoHeight = False
        Me.RepositoryItemCalcEdit7.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit7.Name = "RepositoryItemCalcEdit7"
        '
        'gccMasterBuyID
        '
        Me.gccMasterBuyID.Caption = "Master ID"
        Me.gccMasterBuyID.FieldName = "MasterBuyID"
        Me.gccMasterBuyID.Name = "gccMasterBuyID"
        Me.gccMasterBuyID.Visible = True
        Me.gccMasterBuyID.VisibleIndex = 4
        '
        'RepositoryItemLookUpEdit3
        '
        Me.RepositoryItemLookUpEdit3.AutoHeight = False
        Me.RepositoryItemLookUpEdit3.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemLookUpEdit3.DisplayMember = "FundName"
        Me.RepositoryItemLookUpEdit3.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.RepositoryItemLookUpEdit3.Name = "RepositoryItemLookUpEdit3"
        Me.RepositoryItemLookUpEdit3.NullText = ""
        Me.RepositoryItemLookUpEdit3.PopupFormMinSize = New System.Drawing.Size(230, 80)
        Me.RepositoryItemLookUpEdit3.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.RepositoryItemLookUpEdit3.ValueMember = "qFundCode"
        '
        'RepositoryItemDateEdit6
        '
        Me.RepositoryItemDateEdit6.AutoHeight = False
        Me.RepositoryItemDateEdit6.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit6.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemDateEdit6.Name = "RepositoryItemDateEdit6"
        '
        'RepositoryItemDateEdit7
        '
        Me.RepositoryItemDateEdit7.AutoHeight = False
        Me.RepositoryItemDateEdit7.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit7.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemDateEdit7.Name = "RepositoryItemDateEdit7"
        '
        'RepositoryItemCheckEdit3
        '
        Me.RepositoryItemCheckEdit3.AutoHeight = False
        Me.RepositoryItemCheckEdit3.Caption = "Check"
        Me.RepositoryItemCheckEdit3.Name = "RepositoryItemCheckEdit3"
        '
        'RepositoryItemCheckEdit5
        '
        Me.RepositoryItemCheckEdit5.AutoHeight = False
        Me.RepositoryItemCheckEdit5.Caption = "Check"
        Me.RepositoryItemCheckEdit5.Name = "RepositoryItemCheckEdit5"
        '
        'RepositoryItemDateEdit8
        '
        Me.RepositoryItemDateEdit8.AutoHeight = False
        Me.RepositoryItemDateEdit8.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit8.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemDateEdit8.Name = "RepositoryItemDateEdit8"
        '
        'RepositoryItemLookUpEdit5
        '
        Me.RepositoryItemLookUpEdit5.AutoHeight = False
        Me.RepositoryItemLookUpEdit5.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Down)})
        Me.RepositoryItemLookUpEdit5.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.RepositoryItemLookUpEdit5.Name = "RepositoryItemLookUpEdit5"
        Me.RepositoryItemLookUpEdit5.NullText = ""
        '
        'RepositoryItemCalcEdit8
        '
        Me.RepositoryItemCalcEdit8.AutoHeight = False
        Me.RepositoryItemCalcEdit8.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit8.Name = "RepositoryItemCalcEdit8"
        '
        'RepositoryItemCalcEdit9
        '
        Me.RepositoryItemCalcEdit9.AutoHeight = False
        Me.RepositoryItemCalcEdit9.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit9.Name = "RepositoryItemCalcEdit9"
        '
        'RepositoryItemCalcEdit6
        '
        Me.RepositoryItemCalcEdit6.AutoHeight = False
        Me.RepositoryItemCalcEdit6.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit6.Name = "RepositoryItemCalcEdit6"
        '
        'RepositoryItemCalcEdit10
        '
        Me.RepositoryItemCalcEdit10.AutoHeight = False
        Me.RepositoryItemCalcEdit10.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit10.Name = "RepositoryItemCalcEdit10"
        '
        'GridView6
        '
        Me.GridView6.GridControl = Me.GCChangedTrans
        Me.GridView6.Name = "GridView6"
        '
        'GridView7
        '
        Me.GridView7.GridControl = Me.GCChangedTrans
        Me.GridView7.Name = "GridView7"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.PanelControl3)
        Me.PanelControl1.Controls.Add(Me.PanelControl2)
        Me.PanelControl1.Controls.Add(Me.BtnRefresh)
        Me.PanelControl1.Controls.Add(Me.btnProcess)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(603, 41)
        Me.PanelControl1.TabIndex = 67
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.LblProcess2)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl3.Location = New System.Drawing.Point(102, 21)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(399, 18)
        Me.PanelControl3.TabIndex = 70
        '
        'LblProcess2
        '
        Me.LblProcess2.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblProcess2.Location = New System.Drawing.Point(341, 2)
        Me.LblProcess2.Name = "LblProcess2"
        Me.LblProcess2.Size = New System.Drawing.Size(56, 13)
        Me.LblProcess2.TabIndex = 69
        Me.LblProcess2.Text = "LblProcess2"
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.LblProcess)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(102, 2)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(399, 19)
        Me.PanelControl2.TabIndex = 69
        '
        'LblProcess
        '
        Me.LblProcess.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblProcess.Location = New System.Drawing.Point(2, 2)
        Me.LblProcess.Name = "LblProcess"
        Me.LblProcess.Size = New System.Drawing.Size(50, 13)
        Me.LblProcess.TabIndex = 68
        Me.LblProcess.Text = "LblProcess"
        '
        'BtnRefresh
        '
        Me.BtnRefresh.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnRefresh.ImageOptions.Image = My.Resources.Resources.Fendaren_Process
        Me.BtnRefresh.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.Near
        Me.BtnRefresh.Location = New System.Drawing.Point(501, 2)
        Me.BtnRefresh.Name = "BtnRefresh"
        Me.BtnRefresh.Size = New System.Drawing.Size(100, 37)
        Me.BtnRefresh.TabIndex = 68
        Me.BtnRefresh.Text = "BtnRefresh"
        '
        'btnProcess
        '
        Me.btnProcess.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnProcess.ImageOptions.Image = My.Resources.Resources.Fendaren_Process
        Me.btnProcess.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.Near
        Me.btnProcess.Location = New System.Drawing.Point(2, 2)
        Me.btnProcess.Name = "btnProcess"
        Me.btnProcess.Size = New System.Drawing.Size(100, 37)
        Me.btnProcess.TabIndex = 66
        Me.btnProcess.Text = "Process"
        '
        'WelcomeWizardPage
        '
        Me.WelcomeWizardPage.Name = "WelcomeWizardPage"
        Me.WelcomeWizardPage.Size = New System.Drawing.Size(418, 347)
        '
        'CompletionWizardPageLCDNCD
        '
        Me.CompletionWizardPageLCDNCD.Name = "CompletionWizardPageLCDNCD"
        Me.CompletionWizardPageLCDNCD.Size = New System.Drawing.Size(418, 347)
        '
        'FormBondLCDNCDWizard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(635, 479)
        Me.Controls.Add(Me.WCBondLCDNCD)
        Me.Name = "FormBondLCDNCDWizard"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormBondLCDNCDWizard"
        CType(Me.WCBondLCDNCD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WCBondLCDNCD.ResumeLayout(False)
        Me.WPGBondSecurity.ResumeLayout(False)
        Me.WPGBondSecurity.PerformLayout()
        CType(Me.dtpChangeStart.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpChangeStart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkChangeBackDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpNCD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpNCD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpLCD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpLCD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtBndName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WPGBndCouponTrn.ResumeLayout(False)
        Me.WPGBndCouponTrn.PerformLayout()
        CType(Me.ChkAvoidChanges.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DTPReversalDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DTPReversalDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GcRelatedTrans, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GcRelatedTrans.ResumeLayout(False)
        CType(Me.gcRelatedTrnEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvRelatedTrnEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RdptAccDate.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RdptAccDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RcalcUnitFaceValue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RcalcAccruedInt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RdtpLCD.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RdtpLCD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RdtpNCD.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RdtpNCD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RchkSelection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RdtpValueDate.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RdtpValueDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RcmbCPCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RcalcPrice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RcalcYield, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RcalcProceed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WPGBondMstHst.ResumeLayout(False)
        CType(Me.GrpMaster, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpMaster.ResumeLayout(False)
        CType(Me.GcMstHst, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GVMstHSt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit2.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit3.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit4.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpTransChanged, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpTransChanged.ResumeLayout(False)
        CType(Me.GCChangedTrans, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GVChangedTrans, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit5.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit6.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit7.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit8.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.PanelControl3.PerformLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents WCBondLCDNCD As DevExpress.XtraWizard.WizardControl
    Friend WithEvents WPGBondSecurity As DevExpress.XtraWizard.WizardPage
    Friend WithEvents LblNCD As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpNCD As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelLCD As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpLCD As DevExpress.XtraEditors.DateEdit
    Friend WithEvents TxtBndName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblBndName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblStockCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbStockCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents WPGBndCouponTrn As DevExpress.XtraWizard.WizardPage
    Friend WithEvents LabelReversalDt As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DTPReversalDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LblCouponTrn As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GcRelatedTrans As DevExpress.XtraEditors.GroupControl
    Friend WithEvents gcRelatedTrnEdit As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvRelatedTrnEdit As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gvColEventID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColFundC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccAccDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RdptAccDate As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents gvColUFV As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RcalcUnitFaceValue As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents gccAccInt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RcalcAccruedInt As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents gccLCD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RdtpLCD As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents gccNCD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RdtpNCD As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents RepositoryItemLookUpEdit4 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemCheckEdit4 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents RchkSelection As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents RdtpValueDate As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents RcmbCPCode As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RcalcPrice As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RcalcYield As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RcalcProceed As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents WPGBondMstHst As DevExpress.XtraWizard.WizardPage
    Friend WithEvents GrpMaster As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GcMstHst As DevExpress.XtraGrid.GridControl
    Friend WithEvents GVMstHSt As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gvColMasterID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccHistDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemDateEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents gvColMstFund As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColMstUFV As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents GcAccruedInterest As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCalcEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents gccMstLCD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemDateEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents gccMstNCD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemDateEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents RepositoryItemCheckEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents RepositoryItemDateEdit4 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents RepositoryItemLookUpEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemCalcEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemCalcEdit4 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemCalcEdit5 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GrpTransChanged As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GCChangedTrans As DevExpress.XtraGrid.GridControl
    Friend WithEvents GVChangedTrans As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gvColEventID1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColFundC1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccAccDate1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemDateEdit5 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents gccAccInterest1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCalcEdit7 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemDateEdit6 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents RepositoryItemDateEdit7 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents RepositoryItemLookUpEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemCheckEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents RepositoryItemCheckEdit5 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents RepositoryItemDateEdit8 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents RepositoryItemLookUpEdit5 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemCalcEdit8 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemCalcEdit9 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemCalcEdit6 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemCalcEdit10 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents GridView6 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridView7 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnProcess As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents WelcomeWizardPage As DevExpress.XtraWizard.WelcomeWizardPage
    Friend WithEvents CompletionWizardPageLCDNCD As DevExpress.XtraWizard.CompletionWizardPage
    Friend WithEvents BtnRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblProcess As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblProcess2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents gccMasterBuyID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ChkChangeBackDate As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents dtpChangeStart As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelChangeEffective As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ChkAvoidChanges As DevExpress.XtraEditors.CheckEdit
End Class
