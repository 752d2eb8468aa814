' Sets up the control: fields load the business date, company Islamic flag and roll check date
' from the utility service at creation, then the constructor wires the combo boxes to shared
' handlers, builds an empty holdings table and bounds the accounting date.
Imports DevExpress.XtraGrid.Columns

Partial Public Class UcRPBNDEarlyMaturity
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "DECLARATION"
    Dim dtBizDate As Date = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
    Dim DTHolAft As DataTable = New DataTable()
    Dim bCalc As Boolean = False
    Dim sEditType As String = "V"
    Dim bMultiSelect As Boolean = False
    Dim bCoIslamicFlag As Boolean = CType(FendarenServiceRef.FendarenServices.UtilityService.GetCompanySetting("CoIslamicFlag"), Boolean)
    Dim dtRollCheckDate As Date = FendarenServiceRef.FendarenServices.UtilityService.getRollCheckDate()
#End Region

#Region "COMPONENT INITIALIZATION"
    Public Sub New()
        InitializeComponent()

        ' Each of the four combo boxes sends its new-value and button events to the same two
        ' handlers.
        AddHandler cmbCPCode.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler cmbCPCode.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbFundCode.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler cmbFundCode.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbStockCode.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbStockCode.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler cmbValMethod.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbValMethod.ProcessNewValue, AddressOf comboControl_ProcessNewValue

        objXImp = {txtExFaceValue, txtPrice, txtIncome, txtPreAcq, txtExpenses, txtAmortAccre}

        ApplyUIText()

        Init()

        'DTHolAft set column
        sGridColList = "qMasterID|qFundCode|qStockCode|qProductType|UnitFaceValue,Decimal,0|CostSC,Decimal,0|CostFC,Decimal,0"
        sGridColList &= "|PreAcqSC,Decimal,0|LastMarketValue,Decimal,0|MaturityDate,Date|PurchaseYTM,Double,0|AmortYTM,Double,0"
        sGridColList &= "|ValMethod|CshMstAccruedValuation,Integer,0|ExFaceValue,Decimal,0|fRefPrice,Double,0"
        DTHolAft = QuickDTColumn(DTHolAft, sGridColList)
        DTHolAft.TableName = "HolEdit"

        ' Dates before the roll check date, read once at creation, cannot be picked.
        dtpAccDate.Properties.MinValue = dtRollCheckDate

    End Sub
#End Region
End Class
