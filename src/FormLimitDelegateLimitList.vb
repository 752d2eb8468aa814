''' <summary>
''' Shows the current user's limit delegation history records of type "APPROVAL" for one business
''' date in a grid, and lets the user add, edit, reverse and export them. LoadGrid is the single
''' refresh path: it queries the compliance service and rebinds the grid, and it runs on form load,
''' on Refresh, and after every dialog or delete so the list reflects changes. New, Edit and
''' double-click all open FormLimitDelegateLimit modally, passing either an empty ID or the focused
''' row's qDELID. Set_Parameters must be called before the form loads, because LoadGrid reads
''' m_BizDate during Load.
''' </summary>
Public Class FormLimitDelegateLimitList
    ''' <summary>
    ''' Business date sent to the history query; if Set_Parameters is never called it keeps the
    ''' default Date value.
    ''' </summary>
    Private m_BizDate As Date
    Public Sub Set_Parameters(v_dtDate As Date)
        m_BizDate = v_dtDate
    End Sub

    ''' <summary>
    ''' Runs from the constructor after InitializeComponent, since the grid columns and bar buttons
    ''' must already exist to receive localized captions and tooltips.
    ''' </summary>
    Private Sub ApplyUIText()
        Me.Text = MYLanguage.Str_LimitDelegationList
        GvColToUser.Caption = MYLanguage.Col_ToUser
        GvColCAClass.Caption = MYLanguage.Col_ComplianceAssetClass
        GvColCompany.Caption = MYLanguage.Col_CompanyID
        GvColStartDate.Caption = MYLanguage.Col_StartDate
        GvColEndDate.Caption = MYLanguage.Col_EndDate
        GvColAmt.Caption = MYLanguage.Col_Amount
        BtnNew.SuperTip = GetSuperTips(MYLanguage.Stt_AddNew, MYLanguage.Stc_AddNew)
        BtnRefresh.SuperTip = GetSuperTips(MYLanguage.Stt_Refresh, MYLanguage.Stc_Refresh)
        BtnEdit.SuperTip = GetSuperTips(MYLanguage.Stt_Edit, MYLanguage.Stc_Edit)
        BtnDelete.SuperTip = GetSuperTips(MYLanguage.Stt_Delete, MYLanguage.Stc_Delete)
        BtnExcel.SuperTip = GetSuperTips(MYLanguage.Stt_Export, MYLanguage.Stc_ExportToExcel)
    End Sub
    Public Sub New()

        ' This call is required by the designer.
        Try
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            ApplyUIText()
        Catch ex As Exception
            ' The exception policy decides the outcome: a True result rethrows the error to the
            ' caller, otherwise it is handled and swallowed here; every handler in this form
            ' follows the same pattern.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnNew_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnNew.ItemClick
        Try


            Dim frmDL As New FormLimitDelegateLimit


            ' An empty ID opens the dialog without an existing record, whereas Edit passes the
            ' focused row's qDELID.
            frmDL.Set_Parameters("APPROVAL", "")
            frmDL.ShowDialog()
            ' Forms shown with ShowDialog are not disposed on close, so this is done explicitly;
            ' the grid is reloaded whatever the dialog result was.
            frmDL.Dispose()

            LoadGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    Private Sub BtnRefresh_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRefresh.ItemClick
        Try


            LoadGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    Private Sub BtnExcel_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnExcel.ItemClick
        Try
            Dim v_SaveDlg As New System.Windows.Forms.SaveFileDialog
            v_SaveDlg.Filter = "Excel file|*.xls"
            v_SaveDlg.ShowDialog()

            ' A cancelled dialog leaves FileName empty, so nothing is exported.
            If v_SaveDlg.FileName <> "" Then
                GridList.ExportToXls(v_SaveDlg.FileName)
            End If


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    Private Sub FormDelegateLimitList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try


            LoadGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    Private Sub BtnDelete_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnDelete.ItemClick
        Try


            ' Display text of the qDELID cell in the focused row; when no row is focused it comes
            ' back empty and the length check skips the delete.
            Dim v_QDELID As String = GridViewList.GetFocusedRowCellDisplayText("qDELID")

            If v_QDELID.Length > 0 Then

                If MessageBox.Show(MYLanguage.Str_ConfirmDeleteThisRecord, MYLanguage.Str_Delete,
                                       MessageBoxButtons.YesNo, MessageBoxIcon.Question
                                       ) = Windows.Forms.DialogResult.Yes Then


                    ' This empty table is replaced by the service result on the next line.
                    Dim v_DSDataSetTmp As New FendarenServiceRef.RS_SDFCompliance.DsProRskMo._Limit_DelegationHstDataTable
                    v_DSDataSetTmp = FendarenServiceRef.FendarenServices.SDFComplianceService.Get_Limit_DelegationHstByID(v_QDELID)

                    ' The record is not removed: ReversalFlag is set on the first returned row and
                    ' the table is written back, so the entry stays in history as reversed.
                    If v_DSDataSetTmp.Rows.Count > 0 Then
                        v_DSDataSetTmp(0).ReversalFlag = True
                    End If
                    FendarenServiceRef.FendarenServices.SDFComplianceService.Update_Limit_DelegationHst(v_DSDataSetTmp)

                    LoadGrid()
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    Private Sub BtnEdit_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnEdit.ItemClick
        Try

            Dim v_QDELID As String = GridViewList.GetFocusedRowCellDisplayText("qDELID")

            ' Same path as the double-click handler: open the dialog on the focused record, then
            ' reload.
            If v_QDELID.Length > 0 Then


                Dim frmDL As New FormLimitDelegateLimit


                frmDL.Set_Parameters("APPROVAL", v_QDELID)
                frmDL.ShowDialog()
                frmDL.Dispose()

                LoadGrid()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub


    Private Sub GridViewList_DoubleClick(sender As Object, e As EventArgs) Handles GridViewList.DoubleClick
        Try

            Dim v_QDELID As String = GridViewList.GetFocusedRowCellDisplayText("qDELID")

            If v_QDELID.Length > 0 Then


                Dim frmDL As New FormLimitDelegateLimit


                frmDL.Set_Parameters("APPROVAL", v_QDELID)
                frmDL.ShowDialog()
                frmDL.Dispose()

                LoadGrid()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    Public Sub LoadGrid()

        Try
            Dim v_DS As New FendarenServiceRef.RS_SDFCompliance.DsProRskMo._Limit_DelegationHstDataTable

            ' Filtered by the logged-in user's ID, m_BizDate and the same "APPROVAL" type that is
            ' passed to the dialog.
            v_DS = FendarenServiceRef.FendarenServices.SDFComplianceService.Get_Limit_DelegationHstByDELUser(FendarenServiceRef.SecurityManager.CurrentUser.U_ID, m_BizDate, "APPROVAL")

            ' Clears the old binding before attaching the new table; BestFitColumns then sizes the
            ' columns to the fresh data.
            GridList.DataSource = Nothing
            GridList.DataSource = v_DS
            GridViewList.BestFitColumns()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub


End Class
