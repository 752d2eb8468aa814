' Windows form for exporting a daily position file for a chosen business date and showing when the
' last export ran, taken from the audit log. Initial runs on load and again after each successful
' export, so the label is refreshed. Buttons open modal dialogs for stock mapping, fund mapping
' and path settings. Every handler passes exceptions to the "PresentationPolicy" handler and
' rethrows only when that handler returns True.
Option Explicit On
Option Strict On
Imports FendarenServiceRef
Imports ObreRo.MainMdl
Imports FendarenServiceRef.FendarenServices

Public Class FormBlackRockAladdin

    Private Sub Initial()
        Try
            ' The business date comes from the service, and that date then selects which audit
            ' entry is read. Each call overwrites whatever date the user picked.
            DtBizDate.DateTime = UtilityService.GetBoBizDate(0, -1)

            Dim AuditLogTable As New RS_Common.dsSDFGeneral.aaAAAAuditLogDataTable
            AuditLogTable = CommonService.GetAuditLogLastAladdinExportPOS(DtBizDate.DateTime)
            ' Only the first row is shown. With no rows, the label keeps its current text and
            ' colour.
            If AuditLogTable.Rows.Count > 0 Then
                LblAladdinLastRunTime.Text = CStr(AuditLogTable.Item(0).ActionDate) & vbNewLine & AuditLogTable.Item(0).StatementValues
                LblAladdinLastRunTime.ForeColor = Color.Green
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnOutDailyPosition_Click(sender As Object, e As EventArgs) Handles BtnOutDailyPosition.Click
        Try
            Dim _Msg As String = ""
            ' The time part is dropped before export. On failure, the text the service leaves in
            ' _Msg is shown.
            If CommonService.GenerateAladdinDailyPositionFile(DtBizDate.DateTime.Date, _Msg) = True Then
                MessageBox.Show("IMS-Aladdin Position File Exported.", MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Refreshing here also resets DtBizDate to the service's business date.
                Initial()
            Else
                MessageBox.Show(_Msg, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnMapStock_Click(sender As Object, e As EventArgs) Handles BtnMapStock.Click
        Try
            ' Using disposes the mapping dialog once it closes.
            Using FrmMapStockList As New FormCTMMapStockList
                FrmMapStockList.ShowDialog()
            End Using
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnMapFund_Click(sender As Object, e As EventArgs) Handles BtnMapFund.Click
        Try
            Dim FrmMapFundList As New FormCTMMapFundList
            FrmMapFundList.ShowDialog()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnPathSetting_Click(sender As Object, e As EventArgs) Handles BtnPathSetting.Click
        Try
            Dim FrmAladdinSetting As New FormBlackRockAladdinSetting
            FrmAladdinSetting.ShowDialog()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub FormBlackRockAladdin_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Initial()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

End Class
