' Binds the grid's lookup and spin editors to reference data and registers each one with
' GridControl1 so its columns can use it, and rounds amounts down to a configured multiple.
' InitCMB pulls most lists from the service layer or from SQL run through UtilityService. It
' builds the rollover and accrued-valuation choices as small in-memory tables, whose integer keys
' are the values stored in the grid cells. GetRoundNum relies on the RoundMultiple field.
Imports DevExpress.XtraEditors.Repository
Imports FendarenServiceRef

Partial Public Class UcRCCashProposedDeal
    Inherits DevExpress.XtraEditors.XtraUserControl

    Public Sub InitCMB()
        cmbCashType.DataSource = FendarenServices.SDFCashService.getAllCshType()
        cmbCashType.DisplayMember = "CshTypeDesc"
        cmbCashType.ValueMember = "qCshType"

        GridControl1.RepositoryItems.Add(cmbCashType)

        ' The query text is sent as-is to GetDynamicData; the currency code serves as both the
        ' shown text and the stored value.
        cmbCurCode.DataSource = FendarenServices.UtilityService.GetDynamicData("SELECT qCurrencyCode,CurrencyName FROM aaAAACurrencySdf")
        cmbCurCode.DisplayMember = "qCurrencyCode"
        cmbCurCode.ValueMember = "qCurrencyCode"
        GridControl1.RepositoryItems.Add(cmbCurCode)

        cmbCPCode.DataSource = FendarenServices.SDFCashService.GetCshCPList()
        cmbCPCode.DisplayMember = "qCPCode"
        cmbCPCode.ValueMember = "qCPCode"
        GridControl1.RepositoryItems.Add(cmbCPCode)

        ' Only funds whose ShadowFlag is 0 are offered. The name is displayed, but the code is
        ' what the cell stores.
        cmbFund.DataSource = FendarenServices.UtilityService.GetDynamicData("SELECT FundName, qFundCode FROM aaAAAFundSdf WHERE ShadowFlag = 0")
        cmbFund.DisplayMember = "FundName"
        cmbFund.ValueMember = "qFundCode"
        GridControl1.RepositoryItems.Add(cmbFund)

        ' qCPCode is fetched along with the account number but is bound as neither display nor
        ' value.
        cmbBankAcc.DataSource = FendarenServices.UtilityService.GetDynamicData("select qBankAccNo,qCPCode from aaAAABankAccountSdf")
        cmbBankAcc.DisplayMember = "qBankAccNo"
        cmbBankAcc.ValueMember = "qBankAccNo"
        GridControl1.RepositoryItems.Add(cmbBankAcc)

        cmbPE.DataSource = FendarenServices.UtilityService.GetDynamicData("select qNomineeCode,NomineeDesc from aaAAANomineeSdf")
        cmbPE.DisplayMember = "qNomineeCode"
        cmbPE.ValueMember = "qNomineeCode"
        GridControl1.RepositoryItems.Add(cmbPE)

        ' Allows four decimal places, and the dropdown opens on a single click.
        cmbInject.Precision = 4
        cmbInject.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        GridControl1.RepositoryItems.Add(cmbInject)

        ' Restricts tenure to whole numbers from 1 to 365.
        cmbTenure.Increment = 1
        cmbTenure.MinValue = 1
        cmbTenure.MaxValue = 365
        cmbTenure.IsFloatValue = False
        GridControl1.RepositoryItems.Add(cmbTenure)
        Dim StrCombo As New DataTable
        Dim CmbColID As New DataColumn("RolloverFlag", GetType(Integer))
        Dim CmbColName As New DataColumn("FlagName", GetType(String))
        StrCombo.Columns.Add(CmbColID)
        StrCombo.Columns.Add(CmbColName)
        ' In VB, a bound of 2 gives three rows, indexed 0 to 2.
        Dim arrDataRows(2) As DataRow
        ' Each row's RolloverFlag equals its index, so 0, 1 and 2 map to the three labels assigned
        ' below.
        For i = 0 To arrDataRows.Length - 1
            arrDataRows(i) = StrCombo.NewRow
            arrDataRows(i)("RolloverFlag") = i
        Next

        arrDataRows(0)("FlagName") = strCashRollOrNewPlacementFlag0
        arrDataRows(1)("FlagName") = strCashRollOrNewPlacementFlag1
        arrDataRows(2)("FlagName") = strCashRollOrNewPlacementFlag2
        StrCombo.Rows.Add(arrDataRows(0))
        StrCombo.Rows.Add(arrDataRows(1))
        StrCombo.Rows.Add(arrDataRows(2))

        riRollCombo.DataSource = StrCombo
        riRollCombo.DisplayMember = "FlagName"
        riRollCombo.ValueMember = "RolloverFlag"
        GridControl1.RepositoryItems.Add(riRollCombo)

        'New Placement / Rollover Flag
        '--0-New Placement
        '--1-Rollover
        '--2-Roll-up


        Dim StrCombo_CmbAccruedValuation As New DataTable
        Dim CmbColID_CmbAccruedValuation As New DataColumn("FoCshProposeAccruedValuation", GetType(Integer))
        Dim CmbColName_CmbAccruedValuation As New DataColumn("FlagName", GetType(String))

        StrCombo_CmbAccruedValuation.Columns.Add(CmbColID_CmbAccruedValuation)
        StrCombo_CmbAccruedValuation.Columns.Add(CmbColName_CmbAccruedValuation)
        ' A bound of 1 gives two rows, keyed 0 and 1.
        Dim arrDataRows_CmbAccruedValuation(1) As DataRow
        For i = 0 To arrDataRows_CmbAccruedValuation.Length - 1
            arrDataRows_CmbAccruedValuation(i) = StrCombo_CmbAccruedValuation.NewRow
            arrDataRows_CmbAccruedValuation(i)("FoCshProposeAccruedValuation") = i
        Next
        arrDataRows_CmbAccruedValuation(0)("FlagName") = StrCmdCshValuation0
        arrDataRows_CmbAccruedValuation(1)("FlagName") = StrCmdCshValuation1

        StrCombo_CmbAccruedValuation.Rows.Add(arrDataRows_CmbAccruedValuation(0))
        StrCombo_CmbAccruedValuation.Rows.Add(arrDataRows_CmbAccruedValuation(1))

        cmbAccruedValuation.DataSource = StrCombo_CmbAccruedValuation
        cmbAccruedValuation.DisplayMember = "FlagName"
        cmbAccruedValuation.ValueMember = "FoCshProposeAccruedValuation"
        GridControl1.RepositoryItems.Add(cmbAccruedValuation)

    End Sub

    ''' <summary>
    ''' Rounds down to the nearest multiple of RoundMultiple, then to 2 decimals. When RoundMultiple
    ''' is 1, it only rounds to 2 decimals, away from zero.
    ''' </summary>
    Private Function GetRoundNum(ByVal number As Double) As Double
        If RoundMultiple = 1 Then
            GetRoundNum = Math.Round(number, 2, MidpointRounding.AwayFromZero)
        Else
            Dim tmpMidResult As Double = 0
            ' CLng rounds to the nearest whole number, so the quotient may round up. For example,
            ' with a multiple of 100, 1267 gives 12.67, which becomes 13 and then 1300.
            tmpMidResult = CLng(number / RoundMultiple) * RoundMultiple
            If tmpMidResult <= number Then
                GetRoundNum = Math.Round(tmpMidResult, 2, MidpointRounding.AwayFromZero)
            ElseIf tmpMidResult > number Then
                GetRoundNum = Math.Round(tmpMidResult - RoundMultiple, 2, MidpointRounding.AwayFromZero)
            End If
        End If
    End Function

End Class
