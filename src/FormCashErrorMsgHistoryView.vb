''' <summary>
''' Loads the current business day's exception log entries of type XenosCash into the grid when the
''' form loads, and sets the form title from the language resource.
''' </summary>
Public Class FormCashErrorMsgHistoryView
    Private Sub FormCashErrorMsgHistoryView_Load(sender As Object, e As EventArgs) Handles Me.Load
        Init()
    End Sub

    Public Sub Init()
        Me.Text = MYLanguage.Str_NorrotorCashErrorHst
        LblTitle.Text = MYLanguage.Str_NorrotorCashErrorHst
        Dim dvCashErrorMsgHst As New FendarenServiceRef.RS_Setting.dsClSecurity.BoAAASEODExcpLogDataTable
        dvCashErrorMsgHst = FendarenServiceRef.FendarenServices.SettingService.GetSODEODExcpByDateType("XenosCash", FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0))
        ' With no rows, the grid keeps whatever data source it already had.
        If dvCashErrorMsgHst.Rows.Count > 0 Then
            GridControl1.DataSource = dvCashErrorMsgHst
        End If
    End Sub
End Class
