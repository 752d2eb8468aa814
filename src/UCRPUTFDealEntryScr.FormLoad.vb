' When the control loads, it fills two lookup editors from service queries and adds both to the
' order grid, so grid columns can offer bank accounts and counterparty codes as dropdown choices.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenOneWebSvc
Imports System.Math
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors

Partial Public Class UCRPUTFDealEntryScr
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Form Event"

    Private Sub UCRPUTFDealEntryScr_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The account number is both the displayed text and the stored value, so a cell holds only
        ' the number.
        cmbgBankAcc.DataSource = FendarenServiceRef.FendarenServices.UtilityService.GetDynamicData("select qBankAccNo,qCPCode from aaAAABankAccountSdf ")
        cmbgBankAcc.DisplayMember = "qBankAccNo"
        cmbgBankAcc.ValueMember = "qBankAccNo"
        cmbgBankAcc.PopupWidth = "400"
        cmbgBankAcc.BestFit()
        gcOrderList.RepositoryItems.Add(cmbgBankAcc)

        ' Only counterparties whose qCPType is 6 are offered, and the code is both shown and
        ' stored.
        cmbgCPCode.DataSource = FendarenServiceRef.FendarenServices.UtilityService.GetDynamicData("select qCPCode,CPName from aaAAACounterPartySdf where qCPType = 6 ")
        cmbgCPCode.DisplayMember = "qCPCode"
        cmbgCPCode.ValueMember = "qCPCode"
        cmbgCPCode.PopupWidth = "400"
        cmbgCPCode.BestFit()
        gcOrderList.RepositoryItems.Add(cmbgCPCode)

    End Sub


#End Region

End Class
