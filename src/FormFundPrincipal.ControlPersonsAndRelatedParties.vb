' Manages the control-person list and the director, shareholder and signatory lists on the fund
' principal form. The two check boxes enable their principal-code boxes and, when m_PrincipalCode
' is set, swap the typed code for an unused one from RunningCode, which asks the SDF transaction
' service whether each candidate already exists. The control-person buttons open further
' FormFundPrincipal instances in AMLA mode for new, edit and duplicate, delete tagging through the
' service, export GridUTFControl, and reload through LoadUTFControlPerson. Each related-party list
' pairs a Load method, which binds its grid to the service records for the corporate principal and
' one type string, with new, edit, double-click, delete, refresh and export handlers that reload
' that grid afterwards. Most handlers pass any exception to ExceptionPolicy under
' "PresentationPolicy".
Imports DevExpress.XtraEditors.Filtering
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.IO
Imports FendarenCommonLib.SdfTaggingCodeHelper
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Partial Public Class FormFundPrincipal
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Checking enables the individual principal box and, when a base code m_PrincipalCode exists,
    ''' replaces the typed text with the first code not already on file; with no base code the box
    ''' is cleared. Unchecking only disables the box and keeps its text.
    ''' </summary>
    Private Sub CheckIndivPrincipal_CheckedChanged(sender As Object, e As EventArgs) Handles CheckIndivPrincipal.CheckedChanged
        If CheckIndivPrincipal.Checked = True Then


            Me.TxtPrincipal.Enabled = True

            If m_PrincipalCode <> "" Then

                Dim v_newPrincipal As String

                ' The search starts from the current text, so a code that is not yet on file comes
                ' back unchanged and the box keeps its value.
                v_newPrincipal = RunningCode(Me.TxtPrincipal.Text)
                Me.TxtPrincipal.Text = v_newPrincipal

            Else
                Me.TxtPrincipal.Text = ""
            End If

        Else
            Me.TxtPrincipal.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Does the same as the individual check box, but for the corporate principal box. That box
    ''' also supplies the principal code to the tagging dialog and to every related-party load,
    ''' create and delete below.
    ''' </summary>
    Private Sub CheckCorporatePrincipal_CheckedChanged(sender As Object, e As EventArgs) Handles CheckCorporatePrincipal.CheckedChanged
        If CheckCorporatePrincipal.Checked = True Then

            Me.TxtCorporatePrincipal.Enabled = True

            If m_PrincipalCode <> "" Then

                Dim v_newPrincipal As String

                ' Each candidate costs one service call inside RunningCode, so a long run of taken
                ' codes means many round trips before the box updates.
                v_newPrincipal = RunningCode(Me.TxtCorporatePrincipal.Text)
                Me.TxtCorporatePrincipal.Text = v_newPrincipal

            Else
                Me.TxtCorporatePrincipal.Text = ""
            End If

        Else
            Me.TxtCorporatePrincipal.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Returns the first candidate code the service reports as unused. It tries the given code
    ''' first, then m_PrincipalCode followed by a counter padded to two digits. Example: given "ABC"
    ''' with m_PrincipalCode "P1", where "ABC" and "P101" exist and "P102" does not, it checks
    ''' "ABC", then "P101", then "P102", and returns "P102". From 100 on the suffix has three or
    ''' more digits.
    ''' </summary>
    Private Function RunningCode(ByVal v_sOriCode As String) As String

        Dim v_sNewCode As String
        v_sNewCode = v_sOriCode

        Dim ta As New FendarenServiceRef.RS_SDFTran.dsSDFTran.aaAAAAmlaPrincipalSdfDataTable
        Dim v_Count As Integer = 1
        ' The loop ends early once a candidate has no rows. Otherwise it stops when v_Count
        ' reaches 10000, and the last candidate built, with suffix 9999, is returned without a
        ' query of its own.
        While v_Count < 10000

            ta = FendarenServiceRef.FendarenServices.SDFTranService.GetAmlaPrincipalByPrincipal(v_sNewCode)


            If ta.Rows.Count > 0 Then
                ' After the first attempt, candidates are always built from m_PrincipalCode and
                ' never from the original text, so the original is tried only once.
                v_sNewCode = Me.m_PrincipalCode & Format((v_Count), "00")
                v_Count = v_Count + 1
            Else
                Exit While
            End If

        End While


        Return v_sNewCode
    End Function


    ''' <summary>
    ''' Opens a new, separate modal instance of this form in AMLA mode with the client type combo
    ''' set to index 2, ready to enter a new control person.
    ''' </summary>
    Private Sub btnNewUTFControlPerson_Click(sender As Object, e As EventArgs) Handles btnNewUTFControlPerson.Click
        Try

            Dim FundPrincipal As New FormFundPrincipal
            FundPrincipal.SetBAmla(True)
            FundPrincipal.CmbClientType.SelectedIndex = 2
            FundPrincipal.ShowDialog()

        Catch ex As Exception
            ' HandleException returns True when the policy asks for a rethrow. A bare Throw keeps
            ' the original stack trace; otherwise the exception is absorbed here.
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Re-reads the focused control person from the service by its Principal display text. The edit
    ''' form opens only when a record comes back; if none is found, nothing is shown and no message
    ''' appears.
    ''' </summary>
    Private Sub btnEditUTFControlPerson_Click(sender As Object, e As EventArgs) Handles btnEditUTFControlPerson.Click
        Try

            Dim FundPrincipal As New FormFundPrincipal

            Dim ta As New FendarenServiceRef.RS_SDFTran.dsSDFTran.aaAAAAmlaPrincipalSdfDataTable

            ta = FendarenServiceRef.FendarenServices.SDFTranService.GetAmlaPrincipalByPrincipal((GridView4.GetRowCellDisplayText(GridView4.FocusedRowHandle, "Principal")))

            If ta.Rows.Count > 0 Then
                With FundPrincipal
                    .SetBAmla(True)
                    ' The code passed on is the one stored in the fetched row, not the grid text,
                    ' so the edit form works with the value as saved.
                    .SetPrincipalCode(ta(0).Principal, "Edit")
                    .CmbClientType.SelectedIndex = 2

                    .ShowDialog()
                End With
            End If

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The dialog result is ignored. Cancelling leaves FileName empty, and that is what stops the
    ''' export. The chosen file receives the grid in XLS format.
    ''' </summary>
    Private Sub btnExportUTFControlPerson_Click(sender As Object, e As EventArgs) Handles btnExportUTFControlPerson.Click
        Try
            Dim objSave As New SaveFileDialog

            objSave.Filter = "Excel file|*.xls"

            objSave.ShowDialog()

            If objSave.FileName <> "" Then
                Me.GridUTFControl.ExportToXls(objSave.FileName)
            End If

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Double-clicking the control-person grid behaves exactly like the edit button and opens the
    ''' focused row's principal in "Edit" mode.
    ''' </summary>
    Private Sub GridUTFControl_DoubleClick(sender As Object, e As EventArgs) Handles GridUTFControl.DoubleClick
        Try
            Dim FundPrincipal As New FormFundPrincipal

            Dim ta As New FendarenServiceRef.RS_SDFTran.dsSDFTran.aaAAAAmlaPrincipalSdfDataTable

            ta = FendarenServiceRef.FendarenServices.SDFTranService.GetAmlaPrincipalByPrincipal((GridView4.GetRowCellDisplayText(GridView4.FocusedRowHandle, "Principal")))

            If ta.Rows.Count > 0 Then
                With FundPrincipal
                    .SetBAmla(True)
                    .SetPrincipalCode(ta(0).Principal, "Edit")
                    .CmbClientType.SelectedIndex = 2

                    .ShowDialog()
                End With
            End If

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the tagging for the focused control person after a Yes on the confirmation, then
    ''' reloads the list. An empty Principal value, for example when no row is focused, shows the
    ''' record-not-found message instead.
    ''' </summary>
    Private Sub btnDelUTFControlPerson_Click(sender As Object, e As EventArgs) Handles btnDelUTFControlPerson.Click
        Try
            Dim v_PrincipalCode As String = ""

            v_PrincipalCode = GridView4.GetRowCellDisplayText(GridView4.FocusedRowHandle, "Principal")

            If v_PrincipalCode.Length > 0 Then

                If MessageBox.Show(MYLanguage.Str_DeleteRequest & v_PrincipalCode & "?", MYLanguage.Str_Delete, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    ' The delete is keyed only on the principal code shown in the grid, so the
                    ' code must match the stored value exactly.
                    FendarenServiceRef.FendarenServices.SDFTranService.DeleteAmlaTaggingByControlPerson(v_PrincipalCode)

                    Call LoadUTFControlPerson()
                End If


            Else
                MessageBox.Show(MYLanguage.Str_RecordNotFound, MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnRefreshUTFControlPerson_Click(sender As Object, e As EventArgs) Handles btnRefreshUTFControlPerson.Click
        Call LoadUTFControlPerson()
    End Sub

    ''' <summary>
    ''' Opens the tagging dialog for the code in the corporate principal box. The control-person
    ''' list is reloaded only when the dialog returns Cancel; any other result leaves the grid as it
    ''' was.
    ''' </summary>
    Private Sub btnTag_Click(sender As Object, e As EventArgs) Handles btnTag.Click
        Try

            Dim v_DialogResult As DialogResult

            Dim frm1 As New FormPrincipalTagging(Me.TxtCorporatePrincipal.Text)

            v_DialogResult = frm1.ShowDialog


            If v_DialogResult = Windows.Forms.DialogResult.Cancel Then
                Call LoadUTFControlPerson()
            End If

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Opens a new form in "Duplicate" mode seeded with the focused control person's code. Negative
    ''' row handles, meaning no data row is focused, are skipped. Unlike edit, this handler does not
    ''' look the record up first and does not set the client type.
    ''' </summary>
    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles btnDuplicateUTFControlPerson.Click
        Try
            If GridView4.FocusedRowHandle >= 0 Then


                Dim v_sCode As String

                Dim v_FundPrincipal As FormFundPrincipal

                v_sCode = GridView4.GetRowCellDisplayText(GridView4.FocusedRowHandle, "Principal")
                v_FundPrincipal = New FormFundPrincipal

                With v_FundPrincipal
                    .SetPrincipalCode(v_sCode, "Duplicate")
                    .SetBAmla(True)
                    .ShowDialog()
                End With

            End If

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub


    ''' <summary>
    ''' Clears the director grid first, so it stays empty when the company is "TA" or when the fetch
    ''' throws. Otherwise it binds the grid to the service's "director" records for the corporate
    ''' principal.
    ''' </summary>
    Private Sub LoadRelatedPartiesDirector()
        Try
            Me.GridDirectorControl.DataSource = Nothing
            If g_CurrentCompanyID = "TA" Then

            Else

                Dim ta As New FendarenServiceRef.RS_SDFTran.dsSDFTran.aaAAAAmlaRelatedPartiesDataTable
                ' Loading reads EditValue, while the create, edit and delete handlers read Text.
                ' If EditValue is Nothing, ToString throws and the exception goes to the policy,
                ' leaving the grid empty.
                ta = FendarenServiceRef.FendarenServices.SDFTranService.GetAmlaRelatedPartiesByPrincipalRpType(Me.TxtCorporatePrincipal.EditValue.ToString, "director")
                Me.GridDirectorControl.DataSource = ta
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Opens the related-party dialog for a new director under the current corporate principal,
    ''' with an empty full name. The list is reloaded after the dialog closes, whatever its result.
    ''' </summary>
    Private Sub btnNewDirector_Click(sender As Object, e As EventArgs) Handles btnNewDirector.Click
        Try
            Dim frmAmlaRelatedParties As New FormAmlaRelatedParties(Me.TxtCorporatePrincipal.Text, "director", "", True)
            frmAmlaRelatedParties.ShowDialog()
            LoadRelatedPartiesDirector()
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The focused row's Fullname, together with the principal and the "director" type, identifies
    ''' the record passed to the dialog. An empty name, for example when no row is focused, is still
    ''' passed through.
    ''' </summary>
    Private Sub btnEditDirector_Click(sender As Object, e As EventArgs) Handles btnEditDirector.Click
        Try
            Dim v_Fullname As String
            v_Fullname = Me.GridView5.GetRowCellDisplayText(GridView5.FocusedRowHandle, "Fullname")
            Dim frmAmlaRelatedParties As New FormAmlaRelatedParties(Me.TxtCorporatePrincipal.Text, "director", v_Fullname, False)
            frmAmlaRelatedParties.ShowDialog()
            LoadRelatedPartiesDirector()
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Double-clicking the director grid does the same as the edit director button.
    ''' </summary>
    Private Sub GridDirectorControl_DoubleClick(sender As Object, e As EventArgs) Handles GridDirectorControl.DoubleClick
        Try
            Dim v_Fullname As String
            v_Fullname = Me.GridView5.GetRowCellDisplayText(GridView5.FocusedRowHandle, "Fullname")
            Dim frmAmlaRelatedParties As New FormAmlaRelatedParties(Me.TxtCorporatePrincipal.Text, "director", v_Fullname, False)
            frmAmlaRelatedParties.ShowDialog()
            LoadRelatedPartiesDirector()
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Calls the loader directly and has no exception handling of its own; the loader handles its
    ''' own errors.
    ''' </summary>
    Private Sub btnRefreshDirector_Click(sender As Object, e As EventArgs) Handles btnRefreshDirector.Click
        LoadRelatedPartiesDirector()
    End Sub

    ''' <summary>
    ''' Exports the director grid to XLS when a file name was chosen; cancelling the dialog leaves
    ''' FileName empty and skips the export.
    ''' </summary>
    Private Sub btnExportDirector_Click(sender As Object, e As EventArgs) Handles btnExportDirector.Click
        Try
            Dim objSave As New SaveFileDialog

            objSave.Filter = "Excel file|*.xls"

            objSave.ShowDialog()

            If objSave.FileName <> "" Then
                GridDirectorControl.ExportToXls(objSave.FileName)
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Deletes a director identified by principal, the "director" type and full name after a Yes on
    ''' the confirmation, then reloads. An empty full name shows the record-not-found message
    ''' instead.
    ''' </summary>
    Private Sub btnDeleteDirector_Click(sender As Object, e As EventArgs) Handles btnDeleteDirector.Click
        Try
            Dim v_Fullname As String = ""

            v_Fullname = GridView5.GetRowCellDisplayText(GridView5.FocusedRowHandle, "Fullname")

            If v_Fullname.Length > 0 Then

                If MessageBox.Show(MYLanguage.Str_DeleteRequest + v_Fullname + "?", MYLanguage.Str_Delete, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    ' The type string must match the one used by LoadRelatedPartiesDirector, or
                    ' the delete will not touch the records that grid shows.
                    FendarenServiceRef.FendarenServices.SDFTranService.DeleteAmlaRelatedPartiesByPrincipalRpTypeFullname(Me.TxtCorporatePrincipal.Text, "director", v_Fullname)
                    LoadRelatedPartiesDirector()
                End If


            Else
                MessageBox.Show(MYLanguage.Str_RecordNotFound, MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Works like the director loader but for "shareholder" records: the grid is cleared first and
    ''' stays empty for company "TA" or on failure.
    ''' </summary>
    Private Sub LoadRelatedPartiesShareholder()
        Try
            Me.GridShareholderControl.DataSource = Nothing
            If g_CurrentCompanyID = "TA" Then


            Else

                Dim ta As New FendarenServiceRef.RS_SDFTran.dsSDFTran.aaAAAAmlaRelatedPartiesDataTable
                ta = FendarenServiceRef.FendarenServices.SDFTranService.GetAmlaRelatedPartiesByPrincipalRpType(Me.TxtCorporatePrincipal.EditValue.ToString, "shareholder")
                Me.GridShareholderControl.DataSource = ta
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub


    ''' <summary>
    ''' Opens the related-party dialog for a new shareholder under the corporate principal, then
    ''' reloads the shareholder grid whatever the dialog returns.
    ''' </summary>
    Private Sub btnNewShareholder_Click(sender As Object, e As EventArgs) Handles btnNewShareholder.Click
        Try
            Dim frmAmlaRelatedParties As New FormAmlaRelatedParties(Me.TxtCorporatePrincipal.Text, "shareholder", "", True)
            frmAmlaRelatedParties.ShowDialog()
            LoadRelatedPartiesShareholder()
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Edits the shareholder in GridView6's focused row, keyed by principal, "shareholder" and
    ''' Fullname, then reloads.
    ''' </summary>
    Private Sub btnEditShareholder_Click(sender As Object, e As EventArgs) Handles btnEditShareholder.Click
        Try
            Dim v_Fullname As String
            v_Fullname = Me.GridView6.GetRowCellDisplayText(GridView6.FocusedRowHandle, "Fullname")
            Dim frmAmlaRelatedParties As New FormAmlaRelatedParties(Me.TxtCorporatePrincipal.Text, "shareholder", v_Fullname, False)
            frmAmlaRelatedParties.ShowDialog()
            LoadRelatedPartiesShareholder()
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Double-clicking the shareholder grid does the same as the edit shareholder button.
    ''' </summary>
    Private Sub GridShareholderControl_DoubleClick(sender As Object, e As EventArgs) Handles GridShareholderControl.DoubleClick
        Try
            Dim v_Fullname As String
            v_Fullname = Me.GridView6.GetRowCellDisplayText(GridView6.FocusedRowHandle, "Fullname")
            Dim frmAmlaRelatedParties As New FormAmlaRelatedParties(Me.TxtCorporatePrincipal.Text, "shareholder", v_Fullname, False)
            frmAmlaRelatedParties.ShowDialog()
            LoadRelatedPartiesShareholder()
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnRefreshShareholder_Click(sender As Object, e As EventArgs) Handles btnRefreshShareholder.Click
        LoadRelatedPartiesShareholder()
    End Sub

    ''' <summary>
    ''' Exports the shareholder grid to the chosen XLS file, or does nothing when the dialog is
    ''' cancelled.
    ''' </summary>
    Private Sub btnExportShareholder_Click(sender As Object, e As EventArgs) Handles btnExportShareholder.Click
        Try
            Dim objSave As New SaveFileDialog

            objSave.Filter = "Excel file|*.xls"

            objSave.ShowDialog()

            If objSave.FileName <> "" Then
                GridShareholderControl.ExportToXls(objSave.FileName)
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Deletes a shareholder by principal, type and full name after a Yes, then reloads. An empty
    ''' full name shows the record-not-found message.
    ''' </summary>
    Private Sub btnDeleteShareholder_Click(sender As Object, e As EventArgs) Handles btnDeleteShareholder.Click
        Try
            Dim v_Fullname As String = ""

            v_Fullname = GridView6.GetRowCellDisplayText(GridView6.FocusedRowHandle, "Fullname")

            If v_Fullname.Length > 0 Then

                If MessageBox.Show(MYLanguage.Str_DeleteRequest + v_Fullname + "?", MYLanguage.Str_Delete, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    FendarenServiceRef.FendarenServices.SDFTranService.DeleteAmlaRelatedPartiesByPrincipalRpTypeFullname(Me.TxtCorporatePrincipal.Text, "shareholder", v_Fullname)
                    LoadRelatedPartiesShareholder()
                End If


            Else
                MessageBox.Show(MYLanguage.Str_RecordNotFound, MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub


    ''' <summary>
    ''' Works like the director loader but for "signatory" records bound to GridSignatoryControl,
    ''' with the same "TA" and failure behaviour.
    ''' </summary>
    Private Sub LoadRelatedPartiesSignatory()
        Try
            Me.GridSignatoryControl.DataSource = Nothing
            If g_CurrentCompanyID = "TA" Then

            Else

                Dim ta As New FendarenServiceRef.RS_SDFTran.dsSDFTran.aaAAAAmlaRelatedPartiesDataTable
                ta = FendarenServiceRef.FendarenServices.SDFTranService.GetAmlaRelatedPartiesByPrincipalRpType(Me.TxtCorporatePrincipal.EditValue.ToString, "signatory")
                Me.GridSignatoryControl.DataSource = ta
            End If

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Opens the related-party dialog for a new signatory, then reloads the signatory grid whatever
    ''' the dialog returns.
    ''' </summary>
    Private Sub btnNewSignatory_Click(sender As Object, e As EventArgs) Handles btnNewSignatory.Click
        Try
            Dim frmAmlaRelatedParties As New FormAmlaRelatedParties(Me.TxtCorporatePrincipal.Text, "signatory", "", True)
            frmAmlaRelatedParties.ShowDialog()
            LoadRelatedPartiesSignatory()
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Edits the signatory in GridView7's focused row, keyed by principal, "signatory" and
    ''' Fullname, then reloads.
    ''' </summary>
    Private Sub btnEditSignatory_Click(sender As Object, e As EventArgs) Handles btnEditSignatory.Click
        Try
            Dim v_Fullname As String
            v_Fullname = Me.GridView7.GetRowCellDisplayText(GridView7.FocusedRowHandle, "Fullname")
            Dim frmAmlaRelatedParties As New FormAmlaRelatedParties(Me.TxtCorporatePrincipal.Text, "signatory", v_Fullname, False)
            frmAmlaRelatedParties.ShowDialog()
            LoadRelatedPartiesSignatory()
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Double-clicking the signatory grid does the same as the edit signatory button.
    ''' </summary>
    Private Sub GridSignatoryControl_DoubleClick(sender As Object, e As EventArgs) Handles GridSignatoryControl.DoubleClick
        Try
            Dim v_Fullname As String
            v_Fullname = Me.GridView7.GetRowCellDisplayText(GridView7.FocusedRowHandle, "Fullname")
            Dim frmAmlaRelatedParties As New FormAmlaRelatedParties(Me.TxtCorporatePrincipal.Text, "signatory", v_Fullname, False)
            frmAmlaRelatedParties.ShowDialog()
            LoadRelatedPartiesSignatory()
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnRefreshSignatory_Click(sender As Object, e As EventArgs) Handles btnRefreshSignatory.Click
        LoadRelatedPartiesSignatory()
    End Sub

    ''' <summary>
    ''' Exports the signatory grid to the chosen XLS file, or does nothing when the dialog is
    ''' cancelled.
    ''' </summary>
    Private Sub btnExportSignatory_Click(sender As Object, e As EventArgs) Handles btnExportSignatory.Click
        Try
            Dim objSave As New SaveFileDialog

            objSave.Filter = "Excel file|*.xls"

            objSave.ShowDialog()

            If objSave.FileName <> "" Then
                GridSignatoryControl.ExportToXls(objSave.FileName)
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Deletes a signatory by principal, type and full name after a Yes, then reloads. An empty
    ''' full name shows the record-not-found message.
    ''' </summary>
    Private Sub btnDeleteSignatory_Click(sender As Object, e As EventArgs) Handles btnDeleteSignatory.Click
        Try
            Dim v_Fullname As String = ""

            v_Fullname = GridView7.GetRowCellDisplayText(GridView7.FocusedRowHandle, "Fullname")

            If v_Fullname.Length > 0 Then

                If MessageBox.Show(MYLanguage.Str_DeleteRequest + v_Fullname + "?", MYLanguage.Str_Delete, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    FendarenServiceRef.FendarenServices.SDFTranService.DeleteAmlaRelatedPartiesByPrincipalRpTypeFullname(Me.TxtCorporatePrincipal.Text, "signatory", v_Fullname)
                    LoadRelatedPartiesSignatory()
                End If


            Else
                MessageBox.Show(MYLanguage.Str_RecordNotFound, MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub


End Class
