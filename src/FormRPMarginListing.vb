' Lists margin journal records for one facility and lets the user reverse the focused record. A
' caller must invoke passID, which stores the facility ID, sets the title and calls LoadGrid.
' LoadGrid fetches the rows from the cash service, binds them to the grid and formats the GLKey,
' AccDate and Amount columns. Reversing sends the focused row's GLKey to the service and closes
' the form on success.
Imports FendarenServiceRef

Public Class FormRPMarginListing
    ''' <summary>
    ''' Stays empty until passID sets it, and LoadGrid queries with whatever value it holds.
    ''' </summary>
    Private qFacilityId As String = ""

    Private Sub FormRPMarginListing_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        btnReverse.Text = MYLanguage.Btn_ReverseS
        btnClose.Text = MYLanguage.Btn_Cancel

        btnReverse.SuperTip = GetSuperTips(MYLanguage.Stt_Reverse, MYLanguage.Stc_Reverse)
        btnClose.SuperTip = GetSuperTips(MYLanguage.Stt_Cancel, MYLanguage.Stc_Cancel)
    End Sub

    ''' <summary>
    ''' The columns are addressed by name only after the data source is bound, so the returned table
    ''' must supply GLKey, AccDate and Amount.
    ''' </summary>
    Public Sub LoadGrid()
        Dim dtMargin As New RS_CashService.DsProGenBo.BoAAAManualJournalTrnDataTable

        dtMargin = FendarenServices.CashService.GetMarginByqFacilityID(qFacilityId)

        gcRecord.DataSource = dtMargin

        'set cell alignment
        GridView1.Columns.Item("GLKey").AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        GridView1.Columns.Item("GLKey").AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center

        GridView1.Columns.Item("AccDate").AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        GridView1.Columns.Item("AccDate").AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        GridView1.Columns.Item("AccDate").DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime

        GridView1.Columns.Item("Amount").AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        GridView1.Columns.Item("Amount").AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        GridView1.Columns.Item("Amount").DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        ' Shows two decimals with group separators, so 1234.5 appears as 1,234.50 under an English
        ' culture.
        GridView1.Columns.Item("Amount").DisplayFormat.FormatString = "N2"

        GridView1.BestFitColumns()
    End Sub

    Private Sub btnReverse_Click(sender As Object, e As EventArgs) Handles btnReverse.Click
        Dim qResult As DialogResult
        qResult = MessageBox.Show(String.Format("Reverse the focused record?"), _
        MYLanguage.Hdr_SaveConfirmation, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)

        ' Only Yes proceeds; No and Cancel both leave the grid unchanged.
        If qResult = DialogResult.Yes Then
            Dim qEventTrxID As String = CStr(GridView1.GetFocusedRowCellValue("GLKey"))

            ' The form closes only on success, so after a failure the user can retry or pick
            ' another row.
            If FendarenServices.CashService.ReverseMargin(qEventTrxID) = True Then
                MessageBox.Show("Reverse Done!")
                Me.Close()
            Else
                MessageBox.Show("Reverse Failed!")
            End If
        End If
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The field is set before LoadGrid so the query uses this facility; eventID only feeds the
    ''' title.
    ''' </summary>
    Public Sub passID(facilityID As String, eventID As String)
        qFacilityId = facilityID
        lblTitle.Text = "Margin Record of " & eventID
        Call LoadGrid()
    End Sub

End Class
