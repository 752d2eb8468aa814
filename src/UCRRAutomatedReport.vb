' A user control for building a group of reports: the left list holds every entry from the
' `_ReportWizardTree` lookup, and the right list holds the group. `LoadListBox` binds each list to
' its own DataTable. Add and Remove then edit the right-hand table directly, so the bound list
' updates without reloading. The parameter button opens one dialog for each grouped entry.
Imports FendarenServiceRef

Public Class UCRRAutomatedReport

    Private Sub init() Handles MyBase.Load

    End Sub
#Region "Application Method and Function"
  
    ''' <summary>
    ''' Each list uses its table's first column as the value and its second column as the display
    ''' text. When `ov_iRepID` is 0, the group list keeps the empty table built by `QuickDTColumn`,
    ''' which still has columns, so Add can append to it.
    ''' </summary>
    Private Sub LoadListBox(Optional ByVal ov_iRepID As Integer = 0)

        Dim dtUnGroup As New DataTable
        Dim dtGroup As New DataTable

        dtUnGroup = QuickDTColumn(dtUnGroup, "AWT_ID,INT,-1|AWT_AW_ID|AWT_Title")
        dtUnGroup = New FendarenServiceRef.RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
        dtUnGroup = FendarenServices.UtilityService.GetLookUpData("AWT_ID|AWT_AW_ID|AWT_Title", "_ReportWizardTree")
        With ListUnGroup
            .DataSource = dtUnGroup
            .ValueMember = dtUnGroup.Columns(0).ColumnName
            .DisplayMember = dtUnGroup.Columns(1).ColumnName
        End With

        dtGroup = QuickDTColumn(dtGroup, "AWT_ID,INT,-1|AWT_AW_ID|AWT_Title")
        ' A nonzero ID loads only the child rows, e.g. 5 gives the filter `AWT_AWT_ID=5`.
        If ov_iRepID <> 0 Then
            dtGroup = New FendarenServiceRef.RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
            dtGroup = FendarenServices.UtilityService.GetLookUpData("AWT_ID|AWT_AW_ID|AWT_Title", "_ReportWizardTree", , "AWT_AWT_ID=" & ov_iRepID)
        End If
        With ListGroup
            .DataSource = dtGroup
            .ValueMember = dtGroup.Columns(0).ColumnName
            .DisplayMember = dtGroup.Columns(1).ColumnName
        End With

    End Sub

#End Region

    Private Sub BtnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAdd.Click
        Try
            Dim idt_group As DataTable
            Dim idt_nogroup As DataTable

            ' `SelectedIndex` is -1 when nothing is selected.
            If ListUnGroup.SelectedIndex < 0 Then
                MsgBox(MYLanguage.Str_SelectReportFromLeft, MsgBoxStyle.Information, MYLanguage.Str_NoReportSelected)
                Exit Sub
            End If
            ' The new row gets -1 as its ID, and the left list is not changed, so the same report
            ' can be added more than once.
            idt_group = CType(ListGroup.DataSource, DataTable)
            idt_nogroup = CType(ListUnGroup.DataSource, DataTable)
            'adding row
            idt_group.Rows.Add("-1", idt_nogroup(ListUnGroup.SelectedIndex).Item("AWT_AW_ID").ToString, idt_nogroup(ListUnGroup.SelectedIndex).Item("AWT_Title").ToString)

        Catch ex As Exception
            ' `HandleException` returns True when the policy asks for a rethrow; a bare `Throw`
            ' keeps the original stack trace.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRemove.Click
        Try
            Dim idt_group As DataTable
            Dim idt_nogroup As DataTable

            If ListGroup.SelectedIndex < 0 Then
                MsgBox(MYLanguage.Str_SelectReportFromRight, MsgBoxStyle.Information, MYLanguage.Str_NoReportSelected)
                Exit Sub
            End If
            idt_group = CType(ListGroup.DataSource, DataTable)
            idt_nogroup = CType(ListUnGroup.DataSource, DataTable)
            'remove row
            idt_group.Rows.RemoveAt(ListGroup.SelectedIndex)

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub btnSetParameter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetParameter.Click

        ' The dialogs open one at a time: `ShowDialog` blocks, so the next dialog opens only after
        ' the previous one closes. Each form is disposed explicitly, because closing a modal form
        ' does not dispose it.
        For icount = 0 To ListGroup.Items.Count - 1
            Dim tmp = New FormRRAutoParam()
            tmp.GetParamCrystalReport(ListGroup.Items.Item(icount))
            tmp.ShowDialog()
            tmp.Dispose()
        Next

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs)
        Dim tmp = New FormCollateParam()
    End Sub
End Class
