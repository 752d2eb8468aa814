' Displays the holding details of one income distribution event and lets the user export them to
' an Excel file. The caller must pass every event value through setCode before the form loads,
' because the Load handler reads only the stored fields. On load, the header labels are filled.
' When a stock code is present, the remote service simulates the distribution and the returned
' table is bound to the grid, which the Excel button later exports as it stands.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenServiceRef
Imports FendarenServiceRef.FendarenServices
Imports FendarenServiceRef.RS_RadarUTF

Public Class FormUTFIncomeDistCumUnits
    ' Declare global variable to store parparameters
    Dim m_sEventID As String = ""
    Dim m_sStockCode As String = ""
    Dim m_dtEntitlementDate As Date
    Dim m_dtExDate As Date
    Dim m_dtAccDate As Date
    Dim m_dtReinvestDate As Date
    Dim m_sDistNo As String = ""
    Dim m_dGrossDistPerUnit As Decimal
    Dim m_dTotalUnits As Decimal
    Dim m_dNewUnitPrice As Decimal
    Dim m_sStatus As String
    Dim m_dTotDE As Decimal
    Dim m_dTotTaxableInc As Decimal
    Dim m_dTotLocTax As Decimal
    Dim m_dTotForTax As Decimal
    Dim m_dTotNonAllowExp As Decimal
    Dim m_dTotNonTaxableInc As Decimal
    Dim m_dWTHTaxRate As Decimal
    Dim m_dWTHUnit As Decimal
    Dim m_CashEPF As String
    Dim m_sCompanyID As String

    ''' <summary>
    ''' Copies each argument into its matching field without validation. Call it before the form is
    ''' shown, since Load reads these fields only once.
    ''' </summary>
    Public Sub setCode(
        ByVal v_sEventID As String, ByVal v_sStockCode As String, ByVal v_dtEntitlementDate As Date,
                 ByVal v_dtExDate As Date, ByVal v_dtAccDate As Date, ByVal v_dtReinvestDate As Date, ByVal v_sDistNo As String, ByVal v_dGrossDistPerUnit As Decimal, ByVal v_dTotalUnits As Decimal, ByVal v_dNewUnitPrice As Decimal, ByVal v_sStatus As String, ByVal v_dTotDE As Decimal,
                 ByVal v_dTotTaxableInc As Decimal, ByVal v_dTotLocTax As Decimal, ByVal v_dTotForTax As Decimal, ByVal v_dTotNonAllowExp As Decimal, ByVal v_dTotNonTaxableInc As Decimal, ByVal v_dWTHTaxRate As Decimal,
                 ByVal v_dWTHUnit As Decimal, ByVal v_CashEPF As String, ByVal v_sCompanyID As String)
        m_sEventID = v_sEventID
        m_sStockCode = v_sStockCode
        m_dtEntitlementDate = v_dtEntitlementDate
        m_dtExDate = v_dtExDate
        m_dtAccDate = v_dtAccDate
        m_dtReinvestDate = v_dtReinvestDate
        m_sDistNo = v_sDistNo
        m_dGrossDistPerUnit = v_dGrossDistPerUnit
        m_dTotalUnits = v_dTotalUnits
        m_dNewUnitPrice = v_dNewUnitPrice
        m_sStatus = v_sStatus
        m_dTotDE = v_dTotDE
        m_dTotTaxableInc = v_dTotTaxableInc
        m_dTotLocTax = v_dTotLocTax
        m_dTotForTax = v_dTotForTax
        m_dTotNonAllowExp = v_dTotNonAllowExp
        m_dTotNonTaxableInc = v_dTotNonTaxableInc
        m_dWTHTaxRate = v_dWTHTaxRate
        m_dWTHUnit = v_dWTHUnit
        m_CashEPF = v_CashEPF
        m_sCompanyID = v_sCompanyID

    End Sub

    Private Sub FormIncomeDistCumUnits_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Text = "Income Distribution Holding Details"
            lblEventID.Text = m_sEventID
            lblStockCode.Text = m_sStockCode

            ' An empty stock code skips this name lookup and also skips the simulation below, so
            ' the grid stays unbound.
            If m_sStockCode = "" Then
                lblStockName.Text = ""
            Else
                ' Looks up the stock's display name by its code through the shared utility
                ' service.
                lblStockName.Text = UtilityService.GetDesc("StockName", "aaAAASecuritySdf", "qStockCode", m_sStockCode, "")
            End If


            ' CDate on a value that is already a Date leaves it unchanged. Format then renders it
            ' as, for example, 05-Mar-2021.
            lblEntitlementDate.Text = Format(CDate(m_dtEntitlementDate), "dd-MMM-yyyy")
            lblExDate.Text = Format(CDate(m_dtExDate), "dd-MMM-yyyy")
            lblAccDate.Text = Format(CDate(m_dtAccDate), "dd-MMM-yyyy")
            lblDistNo.Text = m_sDistNo

            gcHolDetails.DataSource = Nothing

            If m_sStockCode <> "" Then
                Dim dt As New DsProUTFFo.spSimulateIncomeDistributionDataTable
                ' The ex date, accounting date and distribution number are shown only in labels
                ' and are not sent to the simulation.
                dt = RadarUTFService.SimulateIncomeDistribution("", m_sStockCode, m_dtEntitlementDate, m_dtReinvestDate, m_dGrossDistPerUnit, m_dTotalUnits, m_dNewUnitPrice, m_sStatus, m_dTotDE, m_dTotTaxableInc, m_dTotLocTax, m_dTotForTax, m_dTotNonAllowExp, m_dTotNonTaxableInc, m_dWTHTaxRate, m_dWTHUnit, m_CashEPF, m_sCompanyID)
                gcHolDetails.DataSource = dt
                ' Resizes the grid columns to fit the rows just bound.
                gvHolDetails.BestFitColumns()
            End If


        Catch ex As Exception
            ' When the policy returns True, a bare Throw rethrows the original exception with its
            ' stack trace intact. Otherwise the error is considered handled and the form stays
            ' open.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnExcel_Click(sender As System.Object, e As System.EventArgs) Handles btnExcel.Click
        Try
            Dim sfd As SaveFileDialog = New SaveFileDialog
            sfd.Filter = "Excel SpreadSheet (*.xls)|*.xls"

            'Save location
            sfd.ShowDialog()
            ' Cancelling the dialog leaves FileName empty, so no export happens.
            If sfd.FileName <> "" Then
                ' Writes the grid's current contents in the .xls format named by the filter.
                gcHolDetails.ExportToXls(sfd.FileName)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
