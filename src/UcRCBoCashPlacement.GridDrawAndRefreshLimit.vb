' Provides the presentation logic for a cash placement grid on the user control. It swaps in a
' bank-account dropdown while the account column is edited and colours the tenure, total and
' buffer cells against limit columns from the same row. It also reloads limit data into the shared
' table `dt` and rebinds `grdCshTrn` to it. Each handler passes exceptions to `ExceptionPolicy`
' with "PresentationPolicy" and rethrows only when that call returns True.
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenServiceRef

Partial Public Class UcRCBoCashPlacement
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Calls both the normal and the final COM release on the object. The Finally block forces a
    ''' garbage collection and waits for finalizers whether or not the release threw.
    ''' </summary>
    Private Sub releaseObject(ByVal obj As Object)
        Try
            System.Runtime.InteropServices.Marshal.ReleaseComObject(obj)
            System.Runtime.InteropServices.Marshal.FinalReleaseComObject(obj)
            obj = Nothing
        Catch ex As Exception
            obj = Nothing
        Finally
            GC.Collect()

            GC.WaitForPendingFinalizers()
        End Try
    End Sub

    ''' <summary>
    ''' Runs when a cell editor is requested and acts only for the qBankAccNo column. The shared
    ''' `cmbBankAcc` list is rebuilt on every edit, so it always matches the focused row.
    ''' </summary>
    Private Sub GridView1_CustomRowCellEditForEditing(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs) Handles GridView1.CustomRowCellEditForEditing
        Try
            If e.Column.FieldName = "qBankAccNo" Then
                Dim view As DevExpress.XtraGrid.Views.Grid.GridView = sender
                Dim PartyEnt As String = Nothing
                ' The entity comes from the focused row, not from `e.RowHandle`.
                PartyEnt = view.GetRowCellValue(view.FocusedRowHandle, "PaymentEntity")
                ' Clearing the source first unbinds the previous entity's accounts before the new
                ' table is attached.
                cmbBankAcc.DataSource = Nothing
                ' Doubling single quotes keeps a quote inside the entity from ending the SQL
                ' literal, so O'Neil is sent as O''Neil.
                cmbBankAcc.DataSource = FendarenServices.UtilityService.GetDynamicData("Select qBankAccNo,qCPCode from aaAAABankAccountSdf where PaymentEntity='" + Replace(PartyEnt, "'", "''") + "' ")
                cmbBankAcc.DisplayMember = "qBankAccNo"
                ' Both members are the account number, so the cell stores exactly the text shown
                ' in the list.
                cmbBankAcc.ValueMember = "qBankAccNo"
                e.RepositoryItem = cmbBankAcc
            End If
        Catch ex As Exception
            ' When the policy returns False, the exception is swallowed and the editor is left as
            ' is.
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Called per drawn cell. The three column checks are independent, and the colours set here
    ''' override the view's defaults for that cell.
    ''' </summary>
    Private Sub GridView1_CustomDrawCell(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles GridView1.CustomDrawCell
        Try
            If e.Column.FieldName = "Tenure" Then
                Dim LimitTenor As Double = GridView1.GetRowCellValue(e.RowHandle, "LimitTenor")
                Dim CurTenure As Double = GridView1.GetRowCellValue(e.RowHandle, "Tenure")
                ' A LimitTenor of 0 means no tenor limit, so the cell gets the neutral yellow.
                ' With LimitTenor 30, a Tenure of 45 is red and a Tenure of 30 is not.
                If LimitTenor <> 0 Then
                    If CurTenure > LimitTenor Then
                        e.Appearance.BackColor = Color.OrangeRed
                        e.Appearance.ForeColor = Color.White
                    Else
                        e.Appearance.BackColor = Color.LightGoldenrodYellow
                        e.Appearance.ForeColor = Color.Black
                    End If
                Else
                    e.Appearance.BackColor = Color.LightGoldenrodYellow
                    e.Appearance.ForeColor = Color.Black
                End If
            End If

            If e.Column.FieldName = "Total" Then
                Dim LimitThreshold As Double = GridView1.GetRowCellValue(e.RowHandle, "LimitThreshold")
                Dim LimitRuleMax As Double = GridView1.GetRowCellValue(e.RowHandle, "LimitRuleMax")
                Dim Total As Double = GridView1.GetRowCellValue(e.RowHandle, "Total")
                ' Neutral colouring is left alone when Total is not positive or both limits are
                ' zero. Because RuleMax is tested first, a Total above it is always red; with
                ' RuleMax 100 and Threshold 80, a Total of 90 is yellow and 120 is red. With
                ' RuleMax 0 (no max set), only the threshold is checked.
                If Total > 0 And (LimitRuleMax <> 0 Or LimitThreshold <> 0) Then
                    If LimitRuleMax <> 0 And Total > LimitRuleMax Then
                        e.Appearance.BackColor = Color.OrangeRed
                        e.Appearance.ForeColor = Color.White
                    ElseIf Total > LimitThreshold Then
                        e.Appearance.BackColor = Color.Yellow
                        e.Appearance.ForeColor = Color.OrangeRed
                    Else
                        e.Appearance.BackColor = Color.White
                        e.Appearance.ForeColor = Color.Black
                    End If
                End If
            End If

            If e.Column.FieldName = "Buffer" Then
                Dim Buffer As Double = GridView1.GetRowCellValue(e.RowHandle, "Buffer")
                ' The buffer is measured against the row's CashLeft column. A Buffer of 500
                ' against a CashLeft of 300 is red. A Buffer of zero or less keeps the default
                ' colours.
                Dim LimitEngine As Double = GridView1.GetRowCellValue(e.RowHandle, "CashLeft")
                If Buffer > 0 Then
                    If Buffer > LimitEngine Then
                        e.Appearance.BackColor = Color.OrangeRed
                        e.Appearance.ForeColor = Color.White
                    Else
                        e.Appearance.BackColor = Color.White
                        e.Appearance.ForeColor = Color.Black
                    End If
                End If
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub


    Private Sub BtnRefreshLimit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRefreshLimit.Click
        Try
            ' The grid is rebound to the same `dt` after the service call, so whatever the call
            ' left in the table is what gets displayed.
            FendarenServices.LimitEngineService.GetLimit_Batch_Cash(dt)
            grdCshTrn.DataSource = dt

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub


End Class
