''' <summary>
''' Lists composite rules from the AML_CompositeRule lookup in a shared grid control and reloads
''' them after edits. Load adds four columns, blocks deletes, fills the grid and hides two toolbar
''' items. The grid's refresh event and the edit handler both reload through FillGrid, so every
''' refresh uses the same query and focus restore. Editing passes the focused row's
''' CompositeRuleCode to FormRAAMLCompositeRule. Each handler hands exceptions to the
''' PresentationPolicy and rethrows only when that policy returns True.
''' </summary>
Public Class UCRAAMLCompositeRule

    Private Sub UcRAAMLCompositeRule_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Columns bind by field name, so each second argument must match a name in FillGrid's
            ' pipe-separated field list.
            GridUC1._AddColumn("Composite Rule Code", "CompositeRuleCode", 100, True)
            GridUC1._AddColumn("Composite Rule Name", "CompositeRuleName", 100, True)
            GridUC1._AddColumn("Description", "Description", 100, True)
            GridUC1._AddColumn("IsActive", "IsActive", 100, True)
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
            If GridUC1._GridView.FocusedRowHandle >= 0 Then
                Dim sp As String = GridUC1._GridView.GetFocusedRowCellValue("CompositeRuleCode").ToString

                Dim aForm As New FormRAAMLCompositeRule(sp)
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

            dt = FendarenServiceRef.FendarenServices.UtilityService.GetLookUpData("CompositeRuleCode|CompositeRuleName|Description|IsActive",
                                                           "AML_CompositeRule", Nothing, Nothing, Nothing, Nothing)

            ' The focused handle is read before the data source is replaced, so the same position
            ' can be refocused; a negative handle means no data row was focused and is not
            ' restored.
            Dim LastRowHandle As Integer = GridUC1._GridView.FocusedRowHandle
            GridUC1._Grid.DataSource = dt
            If LastRowHandle >= 0 Then
                ' An exception while restoring focus is discarded so the reload still completes.
                Try : GridUC1._GridView.FocusedRowHandle = LastRowHandle : Catch ex As Exception : End Try
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
