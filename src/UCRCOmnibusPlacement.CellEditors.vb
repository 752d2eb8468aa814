' Gives the cells of two grids their combo editors and checks edits made in the second grid. For
' GridView1, one handler assigns shared combo repository items for display, and another reloads
' each combo's list from a query just before a cell is edited; the bank account list is filtered
' by the row's PaymentEntity. In GridView2, edits to Group or qFundCode are checked against the
' other GridView2 rows for a repeated fund and group pair. They are also checked against GridView1
' for an existing PaymentEntity and Group pair. riComboAB serves the Group column of both grids.
Imports FendarenServiceRef
Imports FendarenServiceRef.FendarenServices
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Partial Public Class UCRCOmnibusPlacement
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Fires for each cell the grid displays, so the combos also turn stored values into shown text
    ''' outside editing. Columns not matched here keep their default editor.
    ''' </summary>
    Private Sub GridView1_CustomRowCellEdit(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs) Handles GridView1.CustomRowCellEdit
        If e.Column.FieldName = "CashType" Then
            e.RepositoryItem = cmbCashType
        End If
        If e.Column.FieldName = "CPCode" Then
            e.RepositoryItem = cmbCPCode
        End If

        If e.Column.FieldName = "Group" Then
            e.RepositoryItem = Me.riComboAB
        End If

        If e.Column.FieldName = "PaymentEntity" Then
            e.RepositoryItem = cmbCust
        End If

        If e.Column.FieldName = "qBankAccNo" Then
            e.RepositoryItem = cmbBankAcc
        End If

        If e.Column.FieldName = "qIssuerCode" Then
            e.RepositoryItem = cmbIssuerCode
        End If

        If e.Column.FieldName = "qIssuerGrpCode" Then
            e.RepositoryItem = cmbIssuerGrpCode
        End If
    End Sub

    ''' <summary>
    ''' Fires when a cell starts editing, so each edit of these columns runs its query again and the
    ''' list reflects current table contents. Clearing DataSource first drops the old list before
    ''' the new one is bound.
    ''' </summary>
    Private Sub GridView1_CustomRowCellEditForEditing(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs) Handles GridView1.CustomRowCellEditForEditing
        Try
            If e.Column.FieldName = "PaymentEntity" Then
                Dim View As GridView = sender
                cmbCust.DataSource = Nothing
                cmbCust.DataSource = FendarenServices.UtilityService.GetDynamicData("Select qNomineeCode from aaAAANomineeSdf")
                cmbCust.DisplayMember = "qNomineeCode"
                cmbCust.ValueMember = "qNomineeCode"
                e.RepositoryItem = cmbCust
            End If
            If e.Column.FieldName = "CPCode" Then
                Dim View As GridView = sender
                cmbCPCode.DataSource = Nothing
                cmbCPCode.DataSource = FendarenServices.UtilityService.GetDynamicData("select qCPCode from aaCshCounterPartyPdf")
                cmbCPCode.DisplayMember = "qCPCode"
                cmbCPCode.ValueMember = "qCPCode"
                e.RepositoryItem = cmbCPCode
            End If
            If e.Column.FieldName = "CashType" Then
                Dim View As GridView = sender
                cmbCashType.DataSource = Nothing
                ' The text shown is CshTypeDesc, but the value written to the cell is qCshType, so
                ' the row stores the code, not the description.
                cmbCashType.DataSource = FendarenServices.UtilityService.GetDynamicData("select qCshType,CshTypeDesc from aaCshTypeSdf")
                cmbCashType.DisplayMember = "CshTypeDesc"
                cmbCashType.ValueMember = "qCshType"
                e.RepositoryItem = cmbCashType
            End If
            If e.Column.FieldName = "qBankAccNo" Then
                ' The filtered list is loaded only when the row already has a PaymentEntity.
                ' Otherwise the editor set in CustomRowCellEdit stays, still holding whatever list
                ' it had last.
                If GridView1.GetRowCellValue(e.RowHandle, "PaymentEntity").ToString <> "" Then
                    Dim grid As GridView = CType(sender, GridView)
                    ' The filter value is read from the focused row of the sending view, while the
                    ' check above reads from e.RowHandle.
                    Dim id As String = grid.GetRowCellValue(grid.FocusedRowHandle, "PaymentEntity")
                    cmbBankAcc.DataSource = Nothing
                    ' Doubling single quotes keeps the value inside the SQL literal, e.g. O'Neil
                    ' is sent as O''Neil.
                    cmbBankAcc.DataSource = FendarenServices.UtilityService.GetDynamicData("Select qBankAccNo,qCPCode from aaAAABankAccountSdf where PaymentEntity='" & Replace(id, "'", "''") & "' ")
                    cmbBankAcc.DisplayMember = "qBankAccNo"
                    cmbBankAcc.ValueMember = "qBankAccNo"
                    e.RepositoryItem = cmbBankAcc
                End If

            End If
        Catch ex As Exception
            ' The exception is rethrown only when the policy asks for it, and the bare Throw keeps
            ' the original stack trace. Otherwise it is swallowed and editing goes on.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Runs before an edited value is committed. Setting e.Valid to False keeps the editor open
    ''' with ErrorText, and a message box is also shown.
    ''' </summary>
    Private Sub GridView2_ValidatingEditor(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs) Handles GridView2.ValidatingEditor
        Dim View As GridView = sender

        Dim RowHandle As Integer
        Dim intMatchGroupnFund As Integer
        Dim intMatchGroupnFundFromSecurityOrders As Integer
        Dim intMatchGroupnCustodian As Integer
        RowHandle = View.FocusedRowHandle.ToString
        intMatchGroupnFund = 0
        intMatchGroupnFundFromSecurityOrders = 0
        intMatchGroupnCustodian = 0

        If View.FocusedColumn.FieldName = "Group" Then
            ' Rows whose fund code is "-" and empty group values skip every group check.
            If e.Value <> "" And View.GetRowCellValue(RowHandle, "qFundCode") <> "-" Then
                ' Every other row of this view is compared. If rows 0 and 2 both hold fund F1 and
                ' row 0 has group A, setting row 2's group to A is rejected.
                For i = 0 To View.RowCount - 1
                    If i <> RowHandle Then
                        If (View.GetRowCellValue(i, "Group") = e.Value) And (View.GetRowCellValue(i, "qFundCode") = View.GetRowCellValue(RowHandle, "qFundCode")) Then
                            ' This is a flag rather than a count, and the loop still visits the
                            ' remaining rows.
                            intMatchGroupnFund = 1
                        End If
                    End If
                Next

                If intMatchGroupnFund > 0 Then
                    e.Valid = False
                    e.ErrorText = "Same Fund and Group Already Exists!"
                    System.Windows.Forms.MessageBox.Show(e.ErrorText, Me.strMsgDuplicateGroup)
                    ' Leaving here means only one message appears, and the custodian check below
                    ' does not run.
                    Exit Sub
                End If

                ' GridView1 holds the valid PaymentEntity and Group pairs. The new group must
                ' appear there with the same PaymentEntity as this GridView2 row.
                For i = 0 To GridView1.RowCount - 1
                    If (e.Value = GridView1.GetRowCellValue(i, "Group")) And (View.GetRowCellValue(RowHandle, "PaymentEntity") = GridView1.GetRowCellValue(i, "PaymentEntity")) Then
                        intMatchGroupnCustodian = intMatchGroupnCustodian + 1
                    End If
                Next

                If intMatchGroupnCustodian = 0 Then
                    e.Valid = False
                    e.ErrorText = "Custodian and Omnibus Group do not exist. Please create New Group!"
                    System.Windows.Forms.MessageBox.Show(e.ErrorText, "Not Exists")
                End If

            End If
        End If


        ' This mirrors the Group check with the roles swapped: the new fund code is compared
        ' against rows that share this row's group.
        If View.FocusedColumn.FieldName = "qFundCode" Then
            If e.Value <> "" And View.GetRowCellValue(RowHandle, "Group") <> "" Then
                For i = 0 To View.RowCount - 1
                    If i <> RowHandle Then
                        If (View.GetRowCellValue(i, "qFundCode") = e.Value) And (View.GetRowCellValue(i, "Group") = View.GetRowCellValue(RowHandle, "Group")) Then
                            intMatchGroupnFundFromSecurityOrders = intMatchGroupnFundFromSecurityOrders + 1
                        End If
                    End If
                Next

                If intMatchGroupnFundFromSecurityOrders > 0 Then
                    e.Valid = False
                    e.ErrorText = "Same Fund and Group Already Exists!"
                    System.Windows.Forms.MessageBox.Show(e.ErrorText, Me.strMsgDuplicateGroup)
                    Exit Sub
                End If

                ' PaymentEntity is replaced with the chosen fund's PaymentEntityLoc before the
                ' custodian check, so that check uses the new fund's value. The row keeps this
                ' value even if the check then rejects the edit.
                View.SetRowCellValue(RowHandle, "PaymentEntity", FendarenServices.UtilityService.GetDesc("PaymentEntityLoc", "aaAAAFundSdf", "qFundCode", e.Value, ""))

                For i = 0 To GridView1.RowCount - 1
                    If (View.GetRowCellValue(RowHandle, "PaymentEntity") = GridView1.GetRowCellValue(i, "PaymentEntity")) And (View.GetRowCellValue(RowHandle, "Group") = GridView1.GetRowCellValue(i, "Group")) Then
                        intMatchGroupnCustodian = intMatchGroupnCustodian + 1
                    End If
                Next

                If intMatchGroupnCustodian = 0 Then
                    e.Valid = False
                    e.ErrorText = "Custodian and Omnibus Group do not exist. Please create New Group!"
                    System.Windows.Forms.MessageBox.Show(e.ErrorText, "Not exists")
                    Exit Sub
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Maps GridView2 columns to their combos for display, the same way the GridView1 handler does.
    ''' </summary>
    Private Sub GridView2_CustomRowCellEdit(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs) Handles GridView2.CustomRowCellEdit
        If e.Column.FieldName = "Injection" Then
            e.RepositoryItem = Me.cmbInject
        End If

        If e.Column.FieldName = "Group" Then
            e.RepositoryItem = Me.riComboAB
        End If

        If e.Column.FieldName = "qFundCode" Then
            e.RepositoryItem = Me.cmbFund
        End If
    End Sub

    Private Sub GridView2_CustomRowCellEditForEditing(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs) Handles GridView2.CustomRowCellEditForEditing
        Try
            If e.Column.FieldName = "qFundCode" Then
                Dim View As GridView = sender
                cmbFund.DataSource = Nothing
                ' FundName is loaded as well, but both the text shown and the value stored are
                ' qFundCode.
                cmbFund.DataSource = FendarenServices.UtilityService.GetDynamicData("Select qFundCode,FundName from aaAAAFundSdf")
                cmbFund.DisplayMember = "qFundCode"
                cmbFund.ValueMember = "qFundCode"
                e.RepositoryItem = Me.cmbFund
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
