' Lists threshold tier records in a grid and lets the user add, edit, delete, refresh or export
' them. The grid is filled from the compliance service. Every add or edit runs a modal details
' dialog and then reloads the grid, so it shows what the service now holds. Deleting fetches the
' tier again from the service by its ID, marks it deleted and sends the table back. Each handler
' sends exceptions to the presentation policy, which decides whether they are rethrown.
Imports FendarenServiceRef.RS_SDFCompliance.dsSDFCompliance

Public Class FormLimitThresholdTier

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Captions must be set after InitializeComponent has created the controls. Data is loaded
        ' only afterwards, in Initial.
        ApplyUIText()
        ' Add any initialization after the InitializeComponent() call.
        Initial()

    End Sub

    ' ═══════════════════════════════════════════════════════════════════════════
    ' MULTILINGUAL UI APPLIER
    ' ═══════════════════════════════════════════════════════════════════════════
    Private Sub ApplyUIText()
        Me.Text = MYLanguage.Str_ThresholdTierSetup

        LblTitle.Text = MYLanguage.Str_ThresholdTierDesc

        ' Grid Columns
        gvColTierID.Caption = MYLanguage.Col_TierID
        gvColAmount.Caption = MYLanguage.Col_Amount
        gvColTriggerFlag.Caption = MYLanguage.Col_Triggered
        gvColActiveFlag.Caption = MYLanguage.Col_Active

    End Sub

    Private Sub Initial()
        Try

            'Display Existing Parameter
            LoadGrid()

        Catch ex As Exception
            ' When HandleException returns True the exception is rethrown with its stack intact.
            ' Otherwise it is swallowed and the form stays open.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    Private Sub LoadGrid()
        Try
            Dim Dt_Tier As New aaAAAThresholdTierSdfDataTable

            ' The table created above is replaced by the service result, so the grid binds
            ' whatever table the service returns.
            Dt_Tier = FendarenServiceRef.FendarenServices.SDFComplianceService.GetaaAAAThresholdTierSdf()

            ' Setting the source to Nothing first makes the grid drop its old binding before it
            ' binds the new table.
            GridTier.DataSource = Nothing
            GridTier.DataSource = Dt_Tier

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    Private Sub EditRecord()
        Try

            ' Only a non-negative handle is a data row, so nothing happens when no data row is
            ' focused.
            If GridViewTier.FocusedRowHandle >= 0 Then
                ' Reads the shown text of the qTierID column, which is the key passed to the
                ' details form.
                Dim Str_ID As String = GridViewTier.GetRowCellDisplayText(GridViewTier.FocusedRowHandle, "qTierID")

                If Str_ID.Length > 0 Then
                    ' The dialog is modal. The grid reloads after it closes, whether or not
                    ' anything was saved.
                    With New FormLimitThresholdTierDetails
                        .Set_Parameter(Str_ID)
                        .ShowDialog()
                        .Dispose()
                        LoadGrid()
                    End With
                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnNew_Click(sender As Object, e As EventArgs) Handles BtnNew.Click
        Try
            ' No Set_Parameter call is made here, so the details form opens without a tier ID.
            With New FormLimitThresholdTierDetails
                .ShowDialog()
                .Dispose()
                LoadGrid()
            End With

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRefresh_Click(sender As Object, e As EventArgs) Handles BtnRefresh.Click
        LoadGrid()
    End Sub

    Private Sub BtnEdit_Click(sender As Object, e As EventArgs) Handles BtnEdit.Click
        EditRecord()
    End Sub


    Private Sub BtnExcel_Click(sender As Object, e As EventArgs) Handles BtnExcel.Click
        Try

            Dim Str_ExportPath As New SaveFileDialog
            Str_ExportPath.Filter = "Excel file|*.xls"
            Str_ExportPath.ShowDialog()

            ' The dialog result is not checked. An empty FileName is what stops the export when
            ' the user cancels.
            If Str_ExportPath.FileName <> "" Then
                GridTier.ExportToXls(Str_ExportPath.FileName)
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnDel_Click(sender As Object, e As EventArgs) Handles BtnDel.Click
        Try

            Dim Str_ID As String = ""

            ' There is no focused-row check. An empty ID sends control to the not-found message
            ' below.
            Str_ID = GridViewTier.GetRowCellDisplayText(GridViewTier.FocusedRowHandle, "qTierID")

            If Str_ID.Length > 0 Then

                If MessageBox.Show(MYLanguage.Str_DeleteRequest & Str_ID & "?", MYLanguage.Str_Delete, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                    Dim Dt_Parameter As New aaAAAThresholdTierSdfDataTable
                    ' The record is fetched again by ID rather than taken from the grid row. If
                    ' nothing comes back, nothing is deleted and no message is shown.
                    Dt_Parameter = FendarenServiceRef.FendarenServices.SDFComplianceService.GetaaAAAThresholdTierSdfByTierID(Str_ID)

                    If Dt_Parameter.Rows.Count > 0 Then
                        ' Delete only marks the first row as deleted. The update call below
                        ' carries that change to the service.
                        Dt_Parameter(0).Delete()

                        FendarenServiceRef.FendarenServices.SDFComplianceService.UpdateaaAAAThresholdTierSdf(Dt_Parameter)
                        LoadGrid()

                    End If

                End If
            Else
                MessageBox.Show(MYLanguage.Str_RecordNotFound, MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub GridTier_DoubleClick(sender As Object, e As EventArgs) Handles GridTier.DoubleClick
        ' A double-click does the same as the Edit button.
        EditRecord()
    End Sub
End Class
