' Shows algorithm parameters from the AML_AlgoParam lookup in a shared grid control and refreshes
' them after edits. Load adds nine columns, blocks deletes, fills the grid and hides two toolbar
' items. The grid's refresh event and the edit handler both reload through FillGrid. A row is
' picked out by the pair qProductGroup and qBreachCode, which the edit handler hands to
' FormRAAMLAlgoParam before reloading. Exceptions in each handler go to the PresentationPolicy,
' which decides whether they are rethrown.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Repository

Public Class UcRAAMLAlgoParam

    Private Sub UcRAAMLAlgoParam_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            GridUC1._AddColumn("Product Group", "qProductGroup", 100, True)
            GridUC1._AddColumn("Breach Code", "qBreachCode", 100, True)
            GridUC1._AddColumn("Score", "Score", 100, True)
            GridUC1._AddColumn("Lookback Months", "LookbackMonths", 100, True)
            GridUC1._AddColumn("Count Limit", "CountLimit", 100, True)
            GridUC1._AddColumn("Value Limit", "ValueLimit", 100, True)
            GridUC1._AddColumn("Score Cap", "ScoreCap", 100, True)
            GridUC1._AddColumn("Effective Date", "EffectiveDate", 100, True)
            GridUC1._AddColumn("End Date", "EndDate", 100, True)
            GridUC1.DisableDelete()

            FillGrid()

            GridUC1._ToolBar.Items(0).Visible = False
            GridUC1._ToolBar.Items(8).Visible = False
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub GridUC1__FillGrid() Handles GridUC1._FillGrid
        Try
            FillGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub GridUC1__EditRecord() Handles GridUC1._EditRecord
        Try
            ' Negative handles are skipped, so only a focused data row reaches the edit form.
            If GridUC1._GridView.FocusedRowHandle >= 0 Then
                ' Product group and breach code together identify the parameter row sent to the
                ' form.
                Dim qProductGroup As String = GridUC1._GridView.GetFocusedRowCellValue("qProductGroup").ToString
                Dim qBreachCode As String = GridUC1._GridView.GetFocusedRowCellValue("qBreachCode").ToString

                Dim aForm As FormRAAMLAlgoParam
                aForm = New FormRAAMLAlgoParam(qProductGroup, qBreachCode)
                ' The form is disposed as soon as its constructor returns, so any work it does
                ' happens inside the constructor, before the grid is reloaded.
                aForm.Dispose()

                FillGrid()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    Private Sub FillGrid()
        Try
            Dim dt As New FendarenServiceRef.RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable

            ' The first argument lists the fields to fetch separated by pipes and the second names
            ' the lookup source; these names are the ones bound to the columns added on load.
            dt = FendarenServiceRef.FendarenServices.UtilityService.GetLookUpData("qProductGroup|qBreachCode|Score|LookbackMonths|CountLimit|ValueLimit|ScoreCap|EffectiveDate|EndDate",
                                                           "AML_AlgoParam", Nothing, Nothing, Nothing, Nothing)

            ' The focused handle is saved before rebinding so the same position can be refocused
            ' afterwards.
            Dim LastRowHandle As Integer = GridUC1._GridView.FocusedRowHandle
            GridUC1._Grid.DataSource = dt
            If LastRowHandle >= 0 Then
                ' An exception while restoring focus is swallowed so a refresh never fails for
                ' that reason.
                Try : GridUC1._GridView.FocusedRowHandle = LastRowHandle : Catch ex As Exception : End Try
            End If


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
