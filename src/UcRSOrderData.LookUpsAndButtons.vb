' Event handlers for a user control that shows order data for a chosen stock. The stock lookup is
' rebuilt from the utility service each time its dropdown button is pressed, with each code's name
' fetched and an ALL entry added. Choosing a stock refreshes the order grid, and the grid can be
' exported to an Excel file or refreshed on demand. Every handler passes exceptions to the
' presentation policy and rethrows only when that policy returns True.
Imports FendarenControls
Imports FendarenServiceRef
Partial Public Class UcRSOrderData
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Only the Combo button reloads the list, so each open shows current data. sender is typed
    ''' Object, so passing it on and calling showpopup are resolved at run time and need sender to
    ''' be a LookUpEdit.
    ''' </summary>
    Private Sub CmbControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Combo Then
                LoadCmbCtrl(sender, Nothing)
                sender.showpopup()
            End If
        Catch ex As Exception
            ' The policy returning True means rethrow; a bare Throw keeps the original stack
            ' trace.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Branches on the control's Name, and only CmbStock is handled; any other control gets no
    ''' data. v_skey goes to the service as the lookup key and is Nothing when the dropdown button
    ''' triggers the load.
    ''' </summary>
    Private Sub LoadCmbCtrl(ByVal v_ObjCtrl As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_skey As String = Nothing)
        Try
            Dim v_ValueMember As String
            Dim v_DisplayMember As String
            Dim v_ColWidth As String
            Dim v_dt As RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable

            Select Case v_ObjCtrl.Name
                Case "CmbStock"
                    v_ValueMember = "qStockCode|StockName"
                    v_DisplayMember = MYLanguage.Col_StockCode & "|" & MYLanguage.Col_StockName
                    v_ColWidth = "100|250"
                    ' Gets distinct stock codes from position rows, filtered by upload status and
                    ' by funds the current user may see. Single quotes in the user ID are doubled
                    ' so the value stays inside its SQL string literal.
                    v_dt = FendarenServiceRef.FendarenServices.UtilityService.GetLookUpData("DISTINCT(qStockCode)",
                                                                                    "FoEqtPositionTrn",
                                                                                    v_skey,
                                                                                    "Uploaded <> 'C' AND Uploaded <> 'BT' AND Uploaded <> 'CC' AND OrderGrpID <> ''  AND (qFundCode IN (SELECT        qFundCode " &
                                                                                    " FROM            dbo.fn_GetFundListByUser('" & Replace(SecurityManager.CurrentUser.U_ID, "'", "''") &
                                                                                    "') AS Fund))", Nothing, Nothing)

                    ' The query returns no StockName column, so one is added locally before the
                    ' names are filled in.
                    Dim myCol As New DataColumn("StockName", GetType(String))
                    v_dt.Columns.Add(myCol)

                    If v_dt.Rows.Count > 0 Then
                        ' Makes one GetDesc service call per row, so 20 distinct codes mean 20
                        ' extra round trips.
                        For i As Integer = 0 To v_dt.Rows.Count - 1
                            v_dt.Item(i)("StockName") = FendarenServices.UtilityService.GetDesc("StockName", "aaAAASecuritySdf", "qStockCode", v_dt.Item(i)("qStockCode").ToString, "")
                        Next
                    End If

                    ' The ALL row is added after the name loop, so its name is never looked up. It
                    ' goes last and is added even when the query finds nothing.
                    Dim row = v_dt.NewRow
                    row("qStockCode") = "ALL"
                    row("StockName") = "ALL STOCK"
                    v_dt.Rows.Add(row)

                    ' Value fields, captions and widths are pipe-separated lists matched by
                    ' position: qStockCode gets 100 and StockName gets 250.
                    ModClientUtility.SetCMB(v_ObjCtrl, v_dt, v_ValueMember, v_DisplayMember, v_ColWidth, 0, 0)
            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try
    End Sub

    ''' <summary>
    ''' Marking the spin as handled stops the mouse wheel or arrow keys from stepping through
    ''' values, so a stock can be picked only from the popup.
    ''' </summary>
    Private Sub CmbControl_Spin(sender As Object, e As DevExpress.XtraEditors.Controls.SpinEventArgs)
        e.Handled = True
    End Sub

    Private Sub UcRSOrderData_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            RefreshDailyThreshold()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub CmbStock_EditValueChanged(sender As Object, e As EventArgs) Handles CmbStock.EditValueChanged
        Try
            ' A selection reloads the grid, and a cleared editor empties it.
            If CmbStock.EditValue <> Nothing Then
                RefreshGrid()
            Else
                GridOrder.DataSource = Nothing
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnExcel_Click(sender As Object, e As EventArgs) Handles BtnExcel.Click
        Try
            ' The check is on DTStock, not the grid; a missing table and an empty one show the
            ' same message.
            If Not IsNothing(DTStock) Then
                If DTStock.Rows.Count > 0 Then
                    Dim sf As New SaveFileDialog
                    sf.Filter = "Excel file|*.xls"
                    sf.ShowDialog()
                    ' An empty file name means the dialog was cancelled.
                    If sf.FileName <> "" Then
                        Dim strErr As String
                        ' On failure, CheckFileAccess puts its reason in strErr, which is shown as
                        ' the warning text.
                        If CheckFileAccess(sf.FileName, "W", strErr) = True Then
                            GridOrder.ExportToXls(sf.FileName)
                        Else
                            DevExpress.XtraEditors.XtraMessageBox.Show(strErr, MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        End If
                    End If
                Else
                    DevExpress.XtraEditors.XtraMessageBox.Show(MYLanguage.Str_NoRecordToExport, MYLanguage.Str_NoRecord, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show(MYLanguage.Str_NoRecordToExport, MYLanguage.Str_NoRecord, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRefresh_Click(sender As Object, e As EventArgs) Handles BtnRefresh.Click
        Try
            ' The refresh is skipped while the grid has focus.
            If Not GridOrder.IsFocused Then
                RefreshGrid()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
