' Shows a broker confirmation report inside this control, using a transaction code and a
' local/foreign flag stored in shared fields. Callers set both values through the shared setters
' before calling CheckReportExist or loading the control, because both read the stored values.
' Because the fields are shared, every instance sees the last values set. CheckReportExist and the
' Load handler choose the report path with the same rule, so a passed check applies to the report
' that Load opens.
Imports System.Windows.Forms
Imports ObreRo.ModClientUtility
Imports FendarenServiceRef
Imports FendarenServiceRef.FendarenServices


''' <summary>
''' Print Confirmation
''' </summary>
''' <remarks></remarks>
''' <ModuleDependency>
''' ModClientUtility
''' ModGeneral
''' </ModuleDependency>
Public Class UcRSPrintComfirmation
    ''' <summary>
    ''' Load opens a report only for "SS", "SP" or "ALL". Any other value, including Nothing, opens
    ''' no report.
    ''' </summary>
    Private Shared m_TrnCode As String      ' tran type
    ''' <summary>
    ''' 0 selects the local report and 1 selects the foreign report. Any other value, such as 2,
    ''' keeps the general report. The field is 0 until it is set.
    ''' </summary>
    Private Shared m_iLocalForeign As Integer    ' Local or Foreign

    Public Shared Sub SetTrnCode(ByVal v_strTrnCode As String)
        Try
            m_TrnCode = v_strTrnCode
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Public Shared Sub SetLocalForeign(ByVal v_iLocalForeign As Integer)
        Try
            m_iLocalForeign = v_iLocalForeign
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Returns False after showing the warning text that CheckFileAccess fills in when the file
    ''' cannot be read.
    ''' </summary>
    Public Shared Function CheckReportExist() As Boolean
        Try
            Dim strPath As String = RadarReportService.GetReportPathByRepID("crRSBrokerConfirmationAllTran")
            If m_iLocalForeign = 0 Then
                strPath = RadarReportService.GetReportPathByRepID("crRSBrokerConfirmationAllTran_Local")
            ElseIf m_iLocalForeign = 1 Then
                strPath = RadarReportService.GetReportPathByRepID("crRSBrokerConfirmationAllTran_Foreign")
            End If

            Dim v_strError As String = ""
            If CheckFileAccess(strPath, "R", v_strError) = True Then
                Return True
            Else
                MessageBox.Show(v_strError, MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Function

    Private Sub UcRSPrintComfirmation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Dim v_dtpBizDate As DateTime
            ' Flags 0 and 2 pass 0 as the first GetBoBizDate argument. Every other value, such as
            ' 1, passes 1.
            If m_iLocalForeign = 0 Or m_iLocalForeign = 2 Then
                v_dtpBizDate = UtilityService.GetBoBizDate(0, 0)
            Else
                v_dtpBizDate = UtilityService.GetBoBizDate(1, 0)
            End If

            Dim strPath As String = RadarReportService.GetReportPathByRepID("crRSBrokerConfirmationAllTran")
            If m_iLocalForeign = 0 Then
                strPath = RadarReportService.GetReportPathByRepID("crRSBrokerConfirmationAllTran_Local")
            ElseIf m_iLocalForeign = 1 Then
                strPath = RadarReportService.GetReportPathByRepID("crRSBrokerConfirmationAllTran_Foreign")
            End If

            If m_TrnCode = "SS" Then
                ' The semicolon-separated parameters are the title with the short date, the full
                ' date, the transaction code and the current user ID. "ALL" passes "*" as the
                ' code.
                ViewReport(MYLanguage.Str_EquitySalesListingon & v_dtpBizDate.ToString("d") & ";" & v_dtpBizDate & ";SS;" & SecurityManager.CurrentUser.U_ID, strPath, Me.Controls)
            ElseIf m_TrnCode = "SP" Then
                ViewReport(MYLanguage.Str_EquityPurchaseListingon & v_dtpBizDate.ToString("d") & ";" & v_dtpBizDate & ";SP;" & SecurityManager.CurrentUser.U_ID, strPath, Me.Controls)
            ElseIf m_TrnCode = "ALL" Then
                ViewReport(MYLanguage.Str_TransactionListingon & v_dtpBizDate.ToString("d") & ";" & v_dtpBizDate & ";*;" & SecurityManager.CurrentUser.U_ID, strPath, Me.Controls)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
