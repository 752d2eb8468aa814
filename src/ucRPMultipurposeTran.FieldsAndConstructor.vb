' Sets up the transaction control's starting state. Field initializers read the business date and
' the company Islamic flag from the utility service, and the constructor wires the four lookup
' combos to shared handlers, calls ApplyUIText and Init, builds the empty "HolEdit" holdings table
' and limits the account date picker.
Imports FendarenServiceRef
Partial Public Class UcRPMultipurposeTran
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private dtBizDate As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)
    Private DTHolAft As New DataTable
    Dim bCalc As Boolean = False
    Dim sEditType As String = "V" ' V = View, A = Add, E = edit
    Dim bMultiSelect As Boolean = False
    ''' <summary>
    ''' CBool raises an error if the setting text cannot convert to Boolean.
    ''' </summary>
    Dim bCoIslamicFlag As Boolean = CBool(FendarenServices.UtilityService.GetCompanySetting("CoIslamicFlag"))

    Sub New()
        ' Read before InitializeComponent; it becomes the account date picker's lower bound at the
        ' end.
        dtRollCheckDate = FendarenServices.UtilityService.getRollCheckDate()
        ' This call is required by the designer.
        InitializeComponent()
        ' The same two handlers serve all four combos.
        AddHandler cmbCPCode.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler cmbCPCode.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbFundCode.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler cmbFundCode.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbStockCode.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbStockCode.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler cmbValMethod.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbValMethod.ProcessNewValue, AddressOf comboControl_ProcessNewValue


        'Override the XImp Controls
        objXImp = New Object() {txtExFaceValue, txtPrice, txtIncome, txtPreAcq, txtExpenses, txtAmortAccre}

        ApplyUIText()
        ' Add any initialization after the InitializeComponent() call.
        Init()

        ' Column entries are separated by "|", and each may add a type and value after commas, as
        ' in "CostSC,Decimal,0".
        sGridColList = "qMasterID|qFundCode|qStockCode|qProductType|UnitFaceValue,Decimal,0|CostSC,Decimal,0|CostFC,Decimal,0"
        sGridColList &= "|PreAcqSC,Decimal,0|LastMarketValue,Decimal,0|MaturityDate,Date|PurchaseYTM,Double,0|AmortYTM,Double,0"
        sGridColList &= "|ValMethod|CshMstAccruedValuation,Integer,0|ExFaceValue,Decimal,0|fRefPrice,Double,0"
        DTHolAft = QuickDTColumn(DTHolAft, sGridColList)
        DTHolAft.TableName = "HolEdit"
        dtpAccDate.Properties.MinValue = dtRollCheckDate
    End Sub

End Class
