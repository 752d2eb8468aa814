' Manages three tax-residency grids: GridControl1 for the individual and GridControl2 and
' GridControl3 for the control-person tables. Each grid is filled by a loader that queries the
' service by client code. Pressing Insert appends a blank row, the focused row gets country and
' reason lookups, and a shared validator limits Reason to A, B or C. LoadIndividual, LoadCPR,
' LoadCP and LoadDataToGrid all write to the DTTaxIndividual field, so whichever of them runs last
' decides its contents, and LoadCP binds it without a fetch when the client is both corporate and
' a control person. Tax-declaration combos enable or disable each grid and its search button, and
' two checkboxes copy a residential address into the mailing fields.
Imports DevExpress.Utils.Extensions
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Mask.Design
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraLayout.Customization
Imports FendarenBusinessObject
Imports FendarenBusinessObject.BoEnum

Partial Public Class FormFundAMLA
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Runs Initialize when the form loads; any exception goes to the same policy handler used by
    ''' the other handlers.
    ''' </summary>
    Private Sub FormFundAmla_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Initialize()
        Catch exc As Exception
            ' HandleException returns True only when the PresentationPolicy asks for a rethrow;
            ' otherwise the exception is handled there and the form keeps running.
            If ExceptionPolicy.HandleException(exc, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Gives DTTaxIndividual, DTTaxCPR and DTTaxCP the same six untyped columns, so a new row can
    ''' fill all six fields in any of them. This method must run once only, because adding a column
    ''' name that already exists raises an exception.
    ''' </summary>
    Private Sub CreateTemporaryTable()
        Try
            DTTaxIndividual.TableName = "dtTransfer"
            DTTaxIndividual.Columns.Add("qClientCode")
            DTTaxIndividual.Columns.Add("qControlPersonCode")
            DTTaxIndividual.Columns.Add("qCountryID")
            DTTaxIndividual.Columns.Add("TIN")
            DTTaxIndividual.Columns.Add("Reason")
            DTTaxIndividual.Columns.Add("ReasonDetails")

            DTTaxCPR.TableName = "dtTransfer"
            DTTaxCPR.Columns.Add("qClientCode")
            DTTaxCPR.Columns.Add("qControlPersonCode")
            DTTaxCPR.Columns.Add("qCountryID")
            DTTaxCPR.Columns.Add("TIN")
            DTTaxCPR.Columns.Add("Reason")
            DTTaxCPR.Columns.Add("ReasonDetails")

            DTTaxCP.TableName = "dtTransfer"
            DTTaxCP.Columns.Add("qClientCode")
            DTTaxCP.Columns.Add("qControlPersonCode")
            DTTaxCP.Columns.Add("qCountryID")
            DTTaxCP.Columns.Add("TIN")
            DTTaxCP.Columns.Add("Reason")
            DTTaxCP.Columns.Add("ReasonDetails")

        Catch exc As Exception
            If ExceptionPolicy.HandleException(exc, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub GridView1_Keyup(sender As Object, e As KeyEventArgs) Handles GridView1.KeyUp
        Try
            ' Insert appends a blank row through LoadDataToGrid. Marking the key handled stops the
            ' grid from processing it further.
            If (e.KeyCode = Keys.Insert) Then
                LoadDataToGrid()
                e.Handled = True
            End If

        Catch exc As Exception
            If ExceptionPolicy.HandleException(exc, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub GridView2_Keyup(sender As Object, e As KeyEventArgs) Handles GridView2.KeyUp
        Try
            If (e.KeyCode = Keys.Insert) Then
                LoadDataToGridCP()
                e.Handled = True
            End If

        Catch exc As Exception
            If ExceptionPolicy.HandleException(exc, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub GridView3_Keyup(sender As Object, e As KeyEventArgs) Handles GridView3.KeyUp
        Try
            If (e.KeyCode = Keys.Insert) Then
                LoadDataToGridCPR()
                e.Handled = True
            End If

        Catch exc As Exception
            If ExceptionPolicy.HandleException(exc, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub LoadIndividual()
        Try
            ' The service returns a whole table for the client code, which replaces
            ' DTTaxIndividual and becomes the grid's data source. If the client combo has no
            ' value, ToString on Nothing throws and the policy handler receives the exception.
            DTTaxIndividual = FendarenServiceRef.FendarenServices.SDFTranService.GetTaxPayerByClientCode(CmbClientCode.EditValue.ToString)
            GridControl1.DataSource = DTTaxIndividual
            ' Resizes the columns to fit the newly loaded rows.
            GridView1.BestFitColumns()
        Catch exc As Exception
            If ExceptionPolicy.HandleException(exc, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub GridView1_CustomRowCellEdit(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs) Handles GridView1.CustomRowCellEdit
        Try

            ' Only the focused row gets the lookup editor; other rows keep the default text
            ' editor, so their cells show the stored code as plain text.
            If e.Column.FieldName = "qCountryID" And e.RowHandle = GridView1.FocusedRowHandle Then
                ' Display and value members are both qCountryID, so the dropdown shows and stores
                ' the country code. The list is fetched from the service every time the focused
                ' row's cell needs an editor.
                cmbCountryIDIndividual.DataSource = FendarenServiceRef.FendarenServices.UtilityService.GetLookUpData("qCountryID|CountryName", "aaAAACountrySdf", Nothing, Nothing, Nothing, Nothing)
                cmbCountryIDIndividual.DisplayMember = "qCountryID"
                cmbCountryIDIndividual.ValueMember = "qCountryID"
                GridControl1.RepositoryItems.Add(cmbCountryIDIndividual)
                e.RepositoryItem = cmbCountryIDIndividual
            End If

            ' Builds the three reason choices in a fresh table on each call. Only the Reason
            ' letter is displayed and stored, while Details travels with the list.
            If e.Column.FieldName = "Reason" And e.RowHandle = GridView1.FocusedRowHandle Then
                Dim dt As New DataTable
                dt.TableName = "dtTransfer"
                dt.Columns.Add("Reason")
                dt.Columns.Add("Details")
                ' The letters A, B and C must match the only values GridView_ValidatingEditor
                ' accepts.
                dt.Rows.Add("A", "The country does not issue TINs")
                dt.Rows.Add("B", "No TIN is required")
                dt.Rows.Add("C", "Unable to obtain TIN")
                cmbReasonInd.DataSource = dt
                cmbReasonInd.ValueMember = "Reason"
                cmbReasonInd.DisplayMember = "Reason"
                GridControl1.RepositoryItems.Add(cmbReasonInd)
                e.RepositoryItem = cmbReasonInd
            End If

        Catch exc As Exception
            If ExceptionPolicy.HandleException(exc, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub GridView2_CustomRowCellEdit(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs) Handles GridView2.CustomRowCellEdit
        Try

            ' Same focused-row country lookup as GridView1, bound to GridControl2's own repository
            ' item.
            If e.Column.FieldName = "qCountryID" And e.RowHandle = GridView2.FocusedRowHandle Then
                cmbCountryIDCP.DataSource = FendarenServiceRef.FendarenServices.UtilityService.GetLookUpData("qCountryID|CountryName", "aaAAACountrySdf", Nothing, Nothing, Nothing, Nothing)
                cmbCountryIDCP.DisplayMember = "qCountryID"
                cmbCountryIDCP.ValueMember = "qCountryID"
                GridControl2.RepositoryItems.Add(cmbCountryIDCP)
                e.RepositoryItem = cmbCountryIDCP
            End If

            If e.Column.FieldName = "Reason" And e.RowHandle = GridView2.FocusedRowHandle Then
                Dim dt As New DataTable
                dt.TableName = "dtTransfer"
                dt.Columns.Add("Reason")
                dt.Columns.Add("Details")
                dt.Rows.Add("A", "The country does not issue TINs")
                dt.Rows.Add("B", "No TIN is required")
                dt.Rows.Add("C", "Unable to obtain TIN")
                cmbReasonCPLookup.DataSource = dt
                cmbReasonCPLookup.ValueMember = "Reason"
                cmbReasonCPLookup.DisplayMember = "Reason"
                GridControl2.RepositoryItems.Add(cmbReasonCPLookup)
                e.RepositoryItem = cmbReasonCPLookup
            End If

        Catch exc As Exception
            If ExceptionPolicy.HandleException(exc, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub GridView3_CustomRowCellEdit(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs) Handles GridView3.CustomRowCellEdit
        Try

            ' Same focused-row country lookup as GridView1, bound to GridControl3's own repository
            ' item.
            If e.Column.FieldName = "qCountryID" And e.RowHandle = GridView3.FocusedRowHandle Then
                cmbCountryIDCPR.DataSource = FendarenServiceRef.FendarenServices.UtilityService.GetLookUpData("qCountryID|CountryName", "aaAAACountrySdf", Nothing, Nothing, Nothing, Nothing)
                cmbCountryIDCPR.DisplayMember = "qCountryID"
                cmbCountryIDCPR.ValueMember = "qCountryID"
                GridControl3.RepositoryItems.Add(cmbCountryIDCPR)
                e.RepositoryItem = cmbCountryIDCPR
            End If

            If e.Column.FieldName = "Reason" And e.RowHandle = GridView3.FocusedRowHandle Then
                Dim dt As New DataTable
                dt.TableName = "dtTransfer"
                dt.Columns.Add("Reason")
                dt.Columns.Add("Details")
                dt.Rows.Add("A", "The country does not issue TINs")
                dt.Rows.Add("B", "No TIN is required")
                dt.Rows.Add("C", "Unable to obtain TIN")
                cmbReasonCPR.DataSource = dt
                cmbReasonCPR.ValueMember = "Reason"
                cmbReasonCPR.DisplayMember = "Reason"
                GridControl3.RepositoryItems.Add(cmbReasonCPR)
                e.RepositoryItem = cmbReasonCPR
            End If

        Catch exc As Exception
            If ExceptionPolicy.HandleException(exc, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves all three views. The sender tells which view is being edited, and each
    ''' view is expected to have a column named Reason.
    ''' </summary>
    Private Sub GridView_ValidatingEditor(sender As Object, e As BaseContainerValidateEditorEventArgs) Handles GridView1.ValidatingEditor, GridView2.ValidatingEditor, GridView3.ValidatingEditor
        Dim view As ColumnView = sender
        Dim column1 As GridColumn = view.Columns("Reason")

        Try
            ' Checks only edits in the Reason column; edits in other columns pass without a check.
            If view.FocusedColumn Is column1 Then
                ' Any value other than A, B or C, including an empty string, is rejected. The
                ' editor stays open and the column shows the error message.
                If (e.Value <> "A" And e.Value <> "B" And e.Value <> "C") Then
                    e.Valid = False
                    view.SetColumnError(column1, "Please select from the list")
                Else
                    ' A valid value clears every column error on the view, not just the one on
                    ' Reason.
                    view.ClearColumnErrors()
                End If
            End If

        Catch exc As Exception
            If ExceptionPolicy.HandleException(exc, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub LoadCPR()
        Try
            ' Same query as LoadIndividual. The result is stored in the shared DTTaxIndividual
            ' field and bound to GridControl3.
            DTTaxIndividual = FendarenServiceRef.FendarenServices.SDFTranService.GetTaxPayerByClientCode(CmbClientCode.EditValue.ToString)
            GridControl3.DataSource = DTTaxIndividual
            GridView3.BestFitColumns()
        Catch exc As Exception
            If ExceptionPolicy.HandleException(exc, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub LoadCP()
        Try

            ' The fetch is skipped only when both flags are True: (True And True) = False gives
            ' False. In that case GridControl2 is bound to whatever DTTaxIndividual already holds
            ' from an earlier load.
            If (bCorporate = True And bControlPerson = True) = False Then
                DTTaxIndividual = FendarenServiceRef.FendarenServices.SDFTranService.GetTaxPayerByClientCode(CmbClientCode.EditValue.ToString)
            End If

            GridControl2.DataSource = DTTaxIndividual
            GridView2.BestFitColumns()
        Catch exc As Exception
            If ExceptionPolicy.HandleException(exc, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub LoadDataToGrid()
        Try
            ' Reads the bound table back from the grid so the new row goes into the table that
            ' GridView1 displays. Without a bound table, NewRow on Nothing throws.
            DTTaxIndividual = GridControl1.DataSource
            Dim dr As DataRow = DTTaxIndividual.NewRow
            dr.Item("qClientCode") = CmbClientCode.Text
            ' Rows for the individual and GridControl3 grids carry N/A as the control-person code;
            ' only GridControl2 rows use the selected control person.
            dr.Item("qControlPersonCode") = "N/A"
            ' The other fields start as empty strings rather than DBNull. Reason therefore holds
            ' an empty string until the user picks A, B or C.
            dr.Item("qCountryID") = ""
            dr.Item("TIN") = ""
            dr.Item("Reason") = ""
            dr.Item("ReasonDetails") = ""
            ' Adding the row to the bound DataTable makes it appear in the grid with no rebind.
            DTTaxIndividual.Rows.Add(dr)
            GridControl1.Focus()
        Catch exc As Exception
            If ExceptionPolicy.HandleException(exc, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub LoadDataToGridCPR()
        Try
            ' Works on whatever table is bound to GridControl3, not on DTTaxIndividual, so the
            ' shared field is not reassigned here.
            Dim dtCPR As DataTable = GridControl3.DataSource
            Dim dr As DataRow = dtCPR.NewRow
            dr.Item("qClientCode") = CmbClientCode.Text
            dr.Item("qControlPersonCode") = "N/A"
            dr.Item("qCountryID") = ""
            dr.Item("TIN") = ""
            dr.Item("Reason") = ""
            dr.Item("ReasonDetails") = ""
            dtCPR.Rows.Add(dr)
            GridControl3.Focus()
        Catch exc As Exception
            If ExceptionPolicy.HandleException(exc, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub LoadDataToGridCP()
        Try
            ' Works on the table bound to GridControl2, whether it was just fetched or reused by
            ' LoadCP.
            Dim dtCP As DataTable = GridControl2.DataSource
            Dim dr As DataRow = dtCP.NewRow
            dr.Item("qClientCode") = CmbClientCode.Text
            ' Copies the control-person code from the combo's displayed text, which is empty if
            ' nothing is chosen.
            dr.Item("qControlPersonCode") = CmbControlPersonCode.Text
            dr.Item("qCountryID") = ""
            dr.Item("TIN") = ""
            dr.Item("Reason") = ""
            dr.Item("ReasonDetails") = ""
            dtCP.Rows.Add(dr)
            GridControl2.Focus()
        Catch exc As Exception
            If ExceptionPolicy.HandleException(exc, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub CheckEditSameAdd_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEditSameAdd.CheckedChanged
        Try
            ' Checking the box copies the residential address into the mailing fields and then
            ' locks the address controls through EnableControl.
            If (CheckEditSameAdd.Checked = True) Then
                TxtMailingAddress.Text = TxtAddress.Text
                TxtMailPostcode.Text = TxtPostCode.Text
                TxtMailCity.SetMyValue(TxtCity.EditValue)
                TxtMailState.SetMyValue(TxtState.EditValue)
                CMBMailCountry.SetMyValue(CmbCountry.EditValue)
                EnableControl(False, "Address")
            Else
                ' Unchecking clears the mailing fields to empty strings and unlocks the address
                ' controls for manual entry.
                TxtMailingAddress.Text = ""
                TxtMailPostcode.Text = ""
                TxtMailCity.EditValue = ""
                TxtMailState.EditValue = ""
                CMBMailCountry.EditValue = ""
                EnableControl(True, "Address")
            End If
        Catch exc As Exception
            If ExceptionPolicy.HandleException(exc, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub CheckEdit1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEdit1.CheckedChanged
        Try
            ' Same copy-and-lock behaviour as CheckEditSameAdd, applied to the control-person
            ' address fields. It passes the same "Address" key to EnableControl.
            If (CheckEdit1.Checked = True) Then
                TxtMailAddressCP.Text = TxtAddressCP.Text
                TxtMailPostcodeCP.Text = TxtPostcodeCP.Text
                CmbMailCityCP.SetMyValue(CmbCityCP.EditValue)
                CmbMailStateCP.SetMyValue(CmbStateCP.EditValue)
                CmbMailCountryCP.SetMyValue(CmbCountryCP.EditValue)
                EnableControl(False, "Address")
            Else
                TxtMailAddressCP.Text = ""
                TxtMailPostcodeCP.Text = ""
                CmbMailCityCP.EditValue = ""
                CmbMailStateCP.EditValue = ""
                CmbMailCountryCP.EditValue = ""
                EnableControl(True, "Address")
            End If
        Catch exc As Exception
            If ExceptionPolicy.HandleException(exc, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Enables the controls grouped under "Corporate" when the flag is True and disables them
    ''' otherwise.
    ''' </summary>
    Private Sub CorporateProfile(ByVal v_bCorporate As Boolean)

        If (v_bCorporate = False) Then
            EnableControl(False, "Corporate")
        Else
            EnableControl(True, "Corporate")
        End If
    End Sub

    Private Sub cmbClientType_EditValueChanged(sender As Object, e As EventArgs) Handles CmbClientType.EditValueChanged
        Try
            ' Only index 2 shows the control-person label and combo. Indices 0 and 1 hide them,
            ' and any other index, such as -1 when nothing is selected, leaves their visibility
            ' unchanged.
            Select Case CmbClientType.SelectedIndex
                Case 0
                    LabelControlPerson.Visible = False
                    CmbControlPersonCode.Visible = False
                Case 1
                    LabelControlPerson.Visible = False
                    CmbControlPersonCode.Visible = False
                Case 2
                    LabelControlPerson.Visible = True
                    CmbControlPersonCode.Visible = True
            End Select
        Catch exc As Exception
            If ExceptionPolicy.HandleException(exc, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub cmbTaxDeclare_EditValueChanged(sender As Object, e As EventArgs) Handles CmbTaxDeclare.EditValueChanged
        Try
            Select Case CmbTaxDeclare.SelectedIndex
                ' Indices 1 and 3 enable the search button and the individual grid. Every other
                ' index, including -1 for no selection, disables both, which blocks editing and
                ' the Insert shortcut.
                Case 1, 3
                    BtnSearch.Enabled = True
                    GridControl1.Enabled = True
                Case Else
                    BtnSearch.Enabled = False
                    GridControl1.Enabled = False
            End Select
        Catch exc As Exception
            If ExceptionPolicy.HandleException(exc, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub cmbTaxDeclareCPR_EditValueChanged(sender As Object, e As EventArgs) Handles CmbTaxDeclareCPR.EditValueChanged
        Try
            Select Case CmbTaxDeclareCPR.SelectedIndex
                ' Same gating as the individual declaration, applied to BtnSearchCPR and
                ' GridControl3.
                Case 1, 3
                    BtnSearchCPR.Enabled = True
                    GridControl3.Enabled = True
                Case Else
                    BtnSearchCPR.Enabled = False
                    GridControl3.Enabled = False
            End Select
        Catch exc As Exception
            If ExceptionPolicy.HandleException(exc, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub cmbTaxDeclareCP_EditValueChanged(sender As Object, e As EventArgs) Handles CmbTaxDeclareCP.EditValueChanged
        Try
            Select Case CmbTaxDeclareCP.SelectedIndex
                ' Same gating as the individual declaration, applied to BtnSearchCP and
                ' GridControl2.
                Case 1, 3
                    BtnSearchCP.Enabled = True
                    GridControl2.Enabled = True
                Case Else
                    BtnSearchCP.Enabled = False
                    GridControl2.Enabled = False
            End Select
        Catch exc As Exception
            If ExceptionPolicy.HandleException(exc, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub DeleteRecord()
        Try
            ' Collects the DataRow objects before any deletion. Once rows start to disappear, the
            ' selected row handles no longer point to the same rows. With no selection the array
            ' is empty and nothing is deleted.
            Dim rows(GridView1.SelectedRowsCount - 1) As DataRow
            For i As Integer = 0 To GridView1.SelectedRowsCount - 1
                rows(i) = GridView1.GetDataRow(GridView1.GetSelectedRows()(i))
            Next i
            ' BeginSort holds back the view's re-sorting and refreshing until every row is
            ' deleted. The Finally block makes sure EndSort runs even if a Delete throws.
            GridView1.BeginSort()
            Try
                For Each Row As DataRow In rows
                    ' In ADO.NET, a row added since the last AcceptChanges is removed at once; any
                    ' other row is marked Deleted and stays in the table until changes are
                    ' accepted.
                    Row.Delete()
                Next
            Finally
                GridView1.EndSort()
            End Try
        Catch exc As Exception
            If ExceptionPolicy.HandleException(exc, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
