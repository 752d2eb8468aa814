' Shows which users are tied to which fund groups in a DevExpress grid, and turns a company-wide
' "DARFundGrp" setting on or off with a check box. On load, the check box is set from the company
' setting and the grid is filled from the setting service. Toggling the check box writes "True" or
' "False" back to the first row of that setting. New and Edit open FormUserFundGrp modally, Edit
' passing the focused row's U_ID, and both refill the grid afterwards so changes made in the
' dialog appear. Each event handler sends exceptions to the "PresentationPolicy" exception policy,
' which decides whether to rethrow.
Imports System
Imports System.Linq
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports System.ServiceModel
Imports FendarenServiceRef

Public Class UcUserFundGrpList

    Public Sub New()
        InitializeComponent()
        ' Runs after InitializeComponent because it sets text on controls that the designer code
        ' creates.
        ApplyUIText()
    End Sub

    Private Sub ApplyUIText()
        ChkEnable.Text = MYLanguage.Str_EnableFundAccessRestriction

        GvColUID.Caption = MYLanguage.Col_User
        GvColFundGrpCode.Caption = MYLanguage.Col_FundGroupCode
    End Sub

    Private Sub ChkEnable_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkEnable.CheckStateChanged
        Try
            ' An Indeterminate state matches neither branch, so nothing is saved.
            If ChkEnable.CheckState = CheckState.Checked Then
                Dim dt As New RS_Setting.dsClSetting._SettingDataTable
                dt = FendarenServices.SettingService.GetSettingBySettingName("DARFundGrp")
                ' If no "DARFundGrp" row exists, no row is created and the toggle is not saved.
                If dt.Rows.Count > 0 Then
                    dt(0).S_Value = "True"
                    FendarenServices.SettingService.UpdateSetting(dt)
                End If
            ElseIf ChkEnable.CheckState = CheckState.Unchecked Then
                Dim dt As New RS_Setting.dsClSetting._SettingDataTable
                dt = FendarenServices.SettingService.GetSettingBySettingName("DARFundGrp")
                If dt.Rows.Count > 0 Then
                    dt(0).S_Value = "False"
                    FendarenServices.SettingService.UpdateSetting(dt)
                End If
            End If
        Catch ex As Exception
            ' HandleException returns True when the policy wants the exception rethrown, and Throw
            ' keeps the original stack trace.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub UcUserFundGrpList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Setting CheckState here raises ChkEnable_CheckStateChanged whenever the state
            ' actually changes, which writes the same value straight back to the setting. CBool
            ' fails on a value it cannot convert, and that failure goes to the policy below.
            If CBool(FendarenServices.UtilityService.GetCompanySetting("DARFundGrp")) Then
                ChkEnable.CheckState = CheckState.Checked
            Else
                ChkEnable.CheckState = CheckState.Unchecked
            End If
            ' Runs only if reading the setting succeeded, because an exception above skips
            ' straight to the catch.
            FillGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRefresh.Click
        Try
            FillGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        Try
            Using F As New FormUserFundGrp
                F.ShowDialog()
            End Using
            FillGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEdit.Click
        Try
            EditGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnExcel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnExcel.Click
        Try
            Dim dlgSaveFile As New System.Windows.Forms.SaveFileDialog
            dlgSaveFile.Filter = "Excel file|*.xls"
            dlgSaveFile.ShowDialog()
            ' A cancelled dialog leaves FileName empty, so nothing is exported.
            If dlgSaveFile.FileName <> "" Then GridData.ExportToXls(dlgSaveFile.FileName)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub GridViewData_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridViewData.DoubleClick
        Try
            EditGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub FillGrid()
        Try
            Dim dt As New RS_Setting.dsClSecurity._User_UserFundGrpDataTable
            dt = FendarenServices.SettingService.Get_User_UserFundGrp()
            ' Setting DataSource to Nothing first drops the old binding before the freshly fetched
            ' table is attached.
            GridData.DataSource = Nothing
            GridData.DataSource = dt
        Catch ex As FaultException
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub EditGrid()
        Try
            ' Negative handles, such as no focused row or a group row, are skipped, so Edit then
            ' does nothing.
            If GridViewData.FocusedRowHandle > -1 Then
                Using F As New FormUserFundGrp
                    ' Reads the U_ID column of the focused row as text and hands it to the dialog
                    ' before it opens.
                    F.Set_UserID(GridViewData.GetDataRow(GridViewData.FocusedRowHandle).Item("U_ID").ToString)
                    F.ShowDialog()
                End Using
                FillGrid()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

End Class
