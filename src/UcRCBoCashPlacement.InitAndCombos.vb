' Prepares the cash placement control for use. Init resets the rounding label, balance, bank, fund
' and institution fields, preselects the company currency, adds two columns to PlacedTransDT, then
' calls InitCMB and ClearAndRenewSession in that order. InitCMB binds each grid editor either to
' lookup data from the services or to a small table built in memory, and registers it with
' grdCshTrn so the grid's columns can use it. Both methods pass any exception to the
' "PresentationPolicy" handler and rethrow only when the handler returns True.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports FendarenControls
Imports FendarenServiceRef

Partial Public Class UcRCBoCashPlacement
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private WithEvents GvVeto As DevExpress.XtraGrid.Columns.GridColumn

    Private Property SSettCurrency As String

    Public Sub Init()
        Try


            lblRounding.Text = ""
            ' The label is shown only for multiples of 100 or 1000; for any other value it stays
            ' hidden with empty text.
            If RoundMultiple = 100 Then
                lblRounding.Text = strRounding100
                lblRounding.Visible = True
            ElseIf RoundMultiple = 1000 Then
                lblRounding.Text = strRounding1000
                lblRounding.Visible = True
            Else
                lblRounding.Visible = False
            End If

            ' The currency selector starts on the company's "GlobalCurrency" setting.
            CmbCurrency.SetMyValue(FendarenServices.UtilityService.GetCompanySetting("GlobalCurrency"))

            ' These columns are added on every call, so a second Init on the same table makes the
            ' DataTable reject a duplicate column name, and that error goes to the exception
            ' policy.
            PlacedTransDT.Columns.Add(New DataColumn("qEventTrxID", GetType(String)))
            PlacedTransDT.Columns.Add(New DataColumn("CshRollOverFlag", GetType(Integer)))

            ' The integer 0 is converted implicitly, so the box shows "0".
            txtBalance.Text = 0
            txtBank.Text = BalanceBank
            cmbFundCode.Text = ""
            CmbFI.Text = ""

            btnBufferSetting.Text = "Buffer Setting"
            btnSettlement.Enabled = True
            chkInclude.Checked = bIncludeInterest
            InitCMB()

            ' This runs after InitCMB, once the grid editors have their data.
            ClearAndRenewSession()


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Public Sub InitCMB()
        Try


            cmbCashType.DataSource = FendarenServices.SDFCashService.getAllCshType
            cmbCashType.DisplayMember = "CshTypeDesc"
            cmbCashType.ValueMember = "qCshType"
            cmbCashType.PopupWidth = "400"
            cmbCashType.BestFit()
            ' Each editor is added to the grid's RepositoryItems so that grid columns can
            ' reference it.
            grdCshTrn.RepositoryItems.Add(cmbCashType)

            cmbCPCode.DataSource = FendarenServices.SDFCashService.GetCshCPList
            cmbCPCode.DisplayMember = "qCPCode"
            cmbCPCode.ValueMember = "qCPCode"
            cmbCPCode.PopupWidth = "400"
            cmbCPCode.BestFit()
            grdCshTrn.RepositoryItems.Add(cmbCPCode)

            ' Only funds with ShadowFlag 0 that fn_GetFundListByUser returns for the current user
            ' are offered.
            cmbFund.DataSource = FendarenServices.UtilityService.GetDynamicData("SELECT FundName, qFundCode FROM aaAAAFundSdf WHERE ShadowFlag = 0 AND qFundCode IN (SELECT qFundCode FROM dbo.fn_GetFundListByUser('" & Replace(SecurityManager.CurrentUser.U_ID, "'", "''") & "'))")
            cmbFund.DisplayMember = "FundName"
            cmbFund.ValueMember = "qFundCode"
            cmbFund.PopupWidth = "400"
            cmbFund.BestFit()
            grdCshTrn.RepositoryItems.Add(cmbFund)

            'Bank Account
            cmbBankAcc.DataSource = FendarenServices.UtilityService.GetDynamicData("select qBankAccNo,qCPCode from aaAAABankAccountSdf ")
            cmbBankAcc.DisplayMember = "qBankAccNo"
            cmbBankAcc.ValueMember = "qBankAccNo"
            cmbBankAcc.PopupWidth = "400"
            cmbBankAcc.BestFit()
            grdCshTrn.RepositoryItems.Add(cmbBankAcc)

            ' place by
            cmbPE.DataSource = FendarenServices.UtilityService.GetDynamicData("select qNomineeCode,NomineeDesc from aaAAANomineeSdf")
            cmbPE.DisplayMember = "qNomineeCode"
            cmbPE.ValueMember = "qNomineeCode"
            cmbPE.PopupWidth = "400"
            cmbPE.BestFit()
            grdCshTrn.RepositoryItems.Add(cmbPE)

            ' Values keep four decimal places, and the editor opens with a single click.
            cmbInject.Precision = 4
            cmbInject.ShowDropDown = ShowDropDown.SingleClick
            grdCshTrn.RepositoryItems.Add(cmbInject)

            ' Only whole numbers from 0 to 1000 are accepted, in steps of 1.
            cmbTenure.Increment = 1
            cmbTenure.MinValue = 0
            cmbTenure.MaxValue = 1000
            cmbTenure.IsFloatValue = False
            grdCshTrn.RepositoryItems.Add(cmbTenure)

            grdCshTrn.RepositoryItems.Add(cmbDatePlace)


            Dim tbl As New DataTable()
            Dim colCshRollOverFlag As New DataColumn("CshRollOverFlag", GetType(Integer))
            Dim colFlagName As New DataColumn("FlagName", GetType(String))
            tbl.Columns.Add(colCshRollOverFlag)
            tbl.Columns.Add(colFlagName)
            ' In VB, rows(2) declares three elements (0 to 2). Each row's CshRollOverFlag equals
            ' its index, so flag values 0, 1 and 2 pair with the three strings below.
            Dim rows(2) As DataRow
            For i = 0 To rows.Length - 1
                rows(i) = tbl.NewRow
                rows(i)("CshRollOverFlag") = i
            Next

            rows(0)("FlagName") = strCashRollOrNewPlacementFlag0
            rows(1)("FlagName") = strCashRollOrNewPlacementFlag1
            rows(2)("FlagName") = strCashRollOrNewPlacementFlag2

            ' NewRow only creates the rows; they join the table once they are added here.
            tbl.Rows.Add(rows(0))
            tbl.Rows.Add(rows(1))
            tbl.Rows.Add(rows(2))

            riRollCombo.DataSource = tbl
            riRollCombo.DisplayMember = "FlagName"
            riRollCombo.ValueMember = "CshRollOverFlag"


            Dim rComboCal As DataTable = New DataTable()
            Dim cCalculationCode As DataColumn = New DataColumn("FoCshAccruedValuation", GetType(Integer))
            Dim cDesc As DataColumn = New DataColumn("FlagName", GetType(String))
            rComboCal.Columns.Add(cCalculationCode)
            rComboCal.Columns.Add(cDesc)
            ' rowsCal(1) holds two rows, giving FoCshAccruedValuation values 0 and 1.
            Dim rowsCal(1) As DataRow
            For i = 0 To rowsCal.Length - 1
                rowsCal(i) = rComboCal.NewRow
                rowsCal(i)("FoCshAccruedValuation") = i
            Next

            rowsCal(0)("FlagName") = StrCmdCshValuation0
            rowsCal(1)("FlagName") = StrCmdCshValuation1

            rComboCal.Rows.Add(rowsCal(0))
            rComboCal.Rows.Add(rowsCal(1))

            cmbAccruedValuation.DataSource = rComboCal
            cmbAccruedValuation.DisplayMember = "FlagName"
            cmbAccruedValuation.ValueMember = "FoCshAccruedValuation"
            grdCshTrn.RepositoryItems.Add(cmbAccruedValuation)

            ' The roll-over combo is registered only after its table is bound, and chkSettlement
            ' is registered as it stands.
            grdCshTrn.RepositoryItems.Add(riRollCombo)

            grdCshTrn.RepositoryItems.Add(chkSettlement)

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


End Class
