' Builds two tax-residency grids and a control-person grid for the fund principal form: one tax
' grid for the individual principal and one for the joint applicant. Each tax grid is bound to a
' typed taxpayer table held in a form field. The load routine binds that table, and the add
' routine reads it back from the grid's DataSource and appends a blank row stamped with the
' principal from its text box. In either grid, Insert appends another row and Delete removes the
' focused row after a confirmation, while CustomRowCellEdit swaps in lookup editors for the
' country and reason cells of the focused row. Exceptions caught here go to the PresentationPolicy
' and are rethrown only when that policy returns True.
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenServiceRef.FendarenServices
Imports ObreRo.MdlGlobalVariable
Partial Public Class FormFundPrincipal
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Add Grid Individual Tax "
    ''' <summary>
    ''' Binds DTIndividualTax to GridControl1 and always appends one blank row, whether or not the
    ''' table already has rows. For example, a table with 2 rows ends with 3, and an empty table
    ''' ends with 1.
    ''' </summary>
    Private Sub LoadIndividualTax()
        Try
            ' Both branches bind, size and add a row. The only difference is the extra Focus call
            ' when rows already existed.
            If DTIndividualTax.Rows.Count > 0 Then
                Me.GridControl1.DataSource = DTIndividualTax
                Me.GridView1.BestFitColumns()
                LoadDataToGridIndividual()
                Me.GridControl1.Focus()
            Else
                Me.GridControl1.DataSource = DTIndividualTax
                Me.GridView1.BestFitColumns()
                LoadDataToGridIndividual()
            End If
        Catch ex As System.Exception
            ' HandleException returns True when the policy wants the exception propagated. The
            ' bare Throw rethrows it with its original stack.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub LoadDataToGridIndividual()
        Try
            ' Rebinds the field to whatever the grid currently shows. The grid's DataSource must
            ' already be this typed table, or the CType fails and the policy handler runs.
            DTIndividualTax = CType(Me.GridControl1.DataSource, FendarenServiceRef.RS_SDFTran.dsSDFTran.aaAAAAmlaTaxPayerSdfDataTable)

            '--------------------------------------------------------------
            Dim rowIndividualTax As DataRow
            rowIndividualTax = DTIndividualTax.NewRow()

            ' TxtPrincipal.EditValue must be set here. If it is Nothing, ToString throws, and no
            ' row is added.
            rowIndividualTax("Principal") = TxtPrincipal.EditValue.ToString
            ' Every new row starts with ControlPerson "N/A" and the remaining tax fields empty, so
            ' the user fills in country, TIN and reason in the grid.
            rowIndividualTax("ControlPerson") = "N/A"
            rowIndividualTax("qCountryID") = ""
            rowIndividualTax("TIN") = ""
            rowIndividualTax("Reason") = ""
            rowIndividualTax("ReasonDetails") = ""
            ' Adding the row to the bound table makes it appear in GridView1 immediately.
            DTIndividualTax.Rows.Add(rowIndividualTax)
            Me.GridControl1.Focus()

        Catch ex As System.Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    Private Sub GridView1_Keyup(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyUp
        Try
            If e.KeyCode = Keys.Insert Then
                ' Insert goes through LoadIndividualTax rather than adding a row directly, so the
                ' grid is rebound and column widths are refitted each time.
                LoadIndividualTax()
                e.Handled = True
            End If
        Catch ex As System.Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Delete is handled on KeyDown and has no exception handling of its own. Answering No leaves
    ''' the row untouched.
    ''' </summary>
    Private Sub GridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyDown
        If e.KeyCode = Keys.Delete Then
            If MessageBox.Show("Delete row?", "Confirmation", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
                ' The view comes from sender, so the row removed is the one focused in the view
                ' that raised the key event.
                view.DeleteRow(view.FocusedRowHandle)
            End If
        End If
    End Sub

    Private Sub GridView1_CustomRowCellEdit(ByVal sender As Object, ByVal e As CustomRowCellEditEventArgs) Handles GridView1.CustomRowCellEdit
        Try

            ' Only the focused row gets the lookup editor. Other rows keep the column's default
            ' editor, so the swap follows the focus as it moves.
            If e.Column.FieldName = "qCountryID" And e.RowHandle = Me.GridView1.FocusedRowHandle Then
                ' The country list is fetched from the service and the item added to
                ' RepositoryItems on every raise of this event for the focused country cell, not
                ' once.
                Me.cmbCountryIDIndividual.DataSource = UtilityService.GetLookUpData("qCountryID|CountryName", "aaAAACountrySdf", Nothing, Nothing, Nothing, Nothing)
                ' Display and value are both the country ID, so the cell shows and stores the same
                ' code.
                Me.cmbCountryIDIndividual.DisplayMember = "qCountryID"
                Me.cmbCountryIDIndividual.ValueMember = "qCountryID"
                Me.GridControl1.RepositoryItems.Add(Me.cmbCountryIDIndividual)
                e.RepositoryItem = Me.cmbCountryIDIndividual
            End If

            ' The reason lookup offers three fixed codes, A, B and C, each with its explanatory
            ' text in Details.
            If e.Column.FieldName = "Reason" And e.RowHandle = Me.GridView1.FocusedRowHandle Then

                Dim dtTransfer As New DataTable
                dtTransfer.TableName = "dtTransfer"

                dtTransfer.Columns.Add("Reason")
                dtTransfer.Columns.Add("Details")

                dtTransfer.Rows.Add("A", "The country does not issue TINs")
                dtTransfer.Rows.Add("B", "No TIN is required")
                dtTransfer.Rows.Add("C", "Unable to obtain TIN")

                Me.cmbReasonLookup.DataSource = dtTransfer
                ' Value and display are both the Reason letter, so choosing "B" stores just "B" in
                ' the Reason cell. This editor does not fill ReasonDetails.
                Me.cmbReasonLookup.ValueMember = "Reason"
                Me.cmbReasonLookup.DisplayMember = "Reason"

                Me.GridControl1.RepositoryItems.Add(cmbReasonLookup)
                e.RepositoryItem = cmbReasonLookup
            End If

        Catch ex As System.Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
#End Region

#Region " Add Grid Joint Tax "
    ''' <summary>
    ''' Unlike the individual grid, this adds a blank row only when the joint table is empty. An
    ''' existing table is shown as-is for editing.
    ''' </summary>
    Private Sub LoadJointTax()
        Try
            If DTJointTax.Rows.Count > 0 Then               'Edit Mode
                Me.GridControl3.DataSource = DTJointTax
                Me.GridView3.BestFitColumns()
                Me.GridControl3.Focus()
            Else
                Me.GridControl3.DataSource = DTJointTax
                Me.GridView3.BestFitColumns()
                LoadDataToGridJoint()
            End If

        Catch ex As System.Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub LoadDataToGridJoint()
        Try
            ' As with the individual grid, GridControl3 must already be bound to the typed
            ' taxpayer table for this cast to succeed.
            DTJointTax = CType(Me.GridControl3.DataSource, FendarenServiceRef.RS_SDFTran.dsSDFTran.aaAAAAmlaTaxPayerSdfDataTable)
            '--------------------------------------------------------------

            '--------------------------------------------------------------
            Dim rowJointTax As DataRow
            rowJointTax = DTJointTax.NewRow()

            ' An empty joint-applicant text box gives an empty Principal, which avoids calling
            ' ToString on a missing EditValue.
            If Me.TxtJointApplicantPrincipal.Text = "" Then
                rowJointTax("Principal") = ""
            Else
                rowJointTax("Principal") = Me.TxtJointApplicantPrincipal.EditValue.ToString
            End If

            rowJointTax("ControlPerson") = "N/A"
            rowJointTax("qCountryID") = ""
            rowJointTax("TIN") = ""
            rowJointTax("Reason") = ""
            rowJointTax("ReasonDetails") = ""
            DTJointTax.Rows.Add(rowJointTax)
            Me.GridControl3.Focus()

        Catch ex As System.Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub GridView3_Keyup(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView3.KeyUp
        Try
            If e.KeyCode = Keys.Insert Then
                ' Insert appends directly without rebinding, so it relies on LoadJointTax having
                ' bound GridControl3 first.
                LoadDataToGridJoint()
                e.Handled = True
            End If
        Catch ex As System.Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub GridView3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView3.KeyDown
        If e.KeyCode = Keys.Delete Then
            If MessageBox.Show("Delete row?", "Confirmation", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
                view.DeleteRow(view.FocusedRowHandle)
            End If
        End If
    End Sub

    Private Sub GridView3_CustomRowCellEdit(ByVal sender As Object, ByVal e As CustomRowCellEditEventArgs) Handles GridView3.CustomRowCellEdit
        Try

            ' Mirrors the individual grid but fills cmbCountryIDJoint, so each grid has its own
            ' country editor.
            If e.Column.FieldName = "qCountryID" And e.RowHandle = Me.GridView3.FocusedRowHandle Then
                Me.cmbCountryIDJoint.DataSource = UtilityService.GetLookUpData("qCountryID|CountryName", "aaAAACountrySdf", Nothing, Nothing, Nothing, Nothing)
                Me.cmbCountryIDJoint.DisplayMember = "qCountryID"
                Me.cmbCountryIDJoint.ValueMember = "qCountryID"
                Me.GridControl3.RepositoryItems.Add(Me.cmbCountryIDJoint)
                e.RepositoryItem = Me.cmbCountryIDJoint
            End If

            If e.Column.FieldName = "Reason" And e.RowHandle = Me.GridView3.FocusedRowHandle Then

                Dim dtTransfer As New DataTable
                dtTransfer.TableName = "dtTransfer"

                dtTransfer.Columns.Add("Reason")
                dtTransfer.Columns.Add("Details")

                dtTransfer.Rows.Add("A", "The country does not issue TINs")
                dtTransfer.Rows.Add("B", "No TIN is required")
                dtTransfer.Rows.Add("C", "Unable to obtain TIN")

                ' Uses a separate lookup item, cmbReasonJALookup, with the same three A/B/C
                ' reasons as the individual grid.
                Me.cmbReasonJALookup.DataSource = dtTransfer
                Me.cmbReasonJALookup.ValueMember = "Reason"
                Me.cmbReasonJALookup.DisplayMember = "Reason"

                Me.GridControl3.RepositoryItems.Add(cmbReasonJALookup)
                e.RepositoryItem = cmbReasonJALookup
            End If

        Catch ex As System.Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
#End Region

#Region " Private Routine --------------- --------------- --------------- --------------- ---------------"


    ''' <summary>
    ''' Loads the control persons for the corporate principal into GridUTFControl.
    ''' </summary>
    Private Sub LoadUTFControlPerson()
        Try
            ' The grid is cleared first, so it stays empty when the company is "TA" or when the
            ' service call fails.
            GridUTFControl.DataSource = Nothing
            ' For company "TA" no control persons are loaded at all.
            If g_CurrentCompanyID <> "TA" Then
                Dim dt As New FendarenServiceRef.RS_SDFTran.dsSDFTran.aaAAAAmlaPrincipalSdfDataTable
                ' TxtCorporatePrincipal must hold a value. If it is Nothing, ToString throws
                ' before the service is called.
                dt = SDFTranService.GetControlPersonByPrincipal(Me.TxtCorporatePrincipal.EditValue.ToString)
                GridUTFControl.DataSource = dt
            End If
        Catch ex As System.Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

End Class
