' Drives a lodgement screen for agent accounts and policies, with a search grid, a single-entry
' panel for new lodgements, bulk deletion and Excel export. Lookup combos fill only when the user
' presses their ellipsis button or types a value; both events go through LoadCmb, which picks the
' data source from the control's name. Searching and deleting both go through LoadGrid, which
' reloads the grid from LodgementService, so the grid always shows what the service returns after
' a change. The new-entry client combo fills the fund code box, and a save requires that box to be
' filled.
Imports FendarenCommonLib.CommonUtility
Imports FendarenServiceRef
Imports DevExpress.XtraEditors
Public Class FormRAGLodgement_AgentLodge
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Initialise"
    ''' <summary>
    ''' The designer call must come first, because Initialise and the AddHandler lines below use
    ''' controls it creates; Initialise runs before the handlers are attached, so clearing the
    ''' combos there does not trigger a lookup load.
    ''' </summary>
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Initialise()

        ' All eight combos share the same two handlers, which tell the controls apart only by name
        ' inside LoadCmb, so a renamed control would silently stop loading.
        AddHandler CmbAgentCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbAgentCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

        AddHandler CmbStockCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbStockCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

        AddHandler CmbNewClientCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbNewClientCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

        AddHandler cmbNewAgentCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbNewAgentCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

        AddHandler cmbNewStockCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbNewStockCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

        AddHandler cmbNewPremiumMode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbNewPremiumMode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

        AddHandler cmbNewRenewal.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbNewRenewal.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

        AddHandler cmbNewSubProduct.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbNewSubProduct.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

    End Sub

    ''' <summary>
    ''' Fills one lookup combo, chosen by the upper-cased control name, with v_sKey as the filter:
    ''' an empty key (ellipsis press) asks for the full list, and a typed key narrows it. Names not
    ''' listed fall through and leave the combo unchanged.
    ''' </summary>
    Private Sub LoadCmb(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = "")
        Try

            Select Case UCase(v_ObjCmb.Name)
                Case "CMBAGENTCODE", "CMBNEWAGENTCODE"
                    Dim dtCMB As RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
                    ' The column list "qAgentCode|AgentName" must match the SetCMB field list
                    ' below, since SetCMB binds columns by these pipe-separated names with the
                    ' headers and widths in the same order.
                    dtCMB = FendarenServices.UtilityService.GetLookUpData("qAgentCode|AgentName", "_AgentSdf",
                                                                       v_sKey, "", Nothing, Nothing)
                    ModClientUtility.SetCMB(v_ObjCmb, dtCMB, "qAgentCode|AgentName",
                                                    "Agent Code|Agent Name", "100|250", 0, 0)

                Case "CMBBANKACC"
                    ' Single quotes in the key are doubled before going into the Like filter, so a
                    ' key such as O'Neil becomes O''Neil and the filter string stays well-formed.
                    ModClientUtility.QuickCMBLoad("AGENT_BANKACCNO", v_ObjCmb, "", "qAgentCode Like '" & Replace(v_sKey, "'", "''") & "'", Nothing, Nothing, Nothing, 0, 0)


                Case "CMBSTOCKCODE"
                    ModClientUtility.QuickCMBLoad("LODSECURITYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBNEWSTOCKCODE"
                    ' The same stock lookup as the search combo, except that rows flagged Deleted
                    ' are left out, so new lodgements can only pick current stock codes.
                    ModClientUtility.QuickCMBLoad("LODSECURITYSDF", v_ObjCmb, v_sKey, " Deleted = 0 ", Nothing, Nothing, Nothing, 0, 0)

                Case "CMBNEWCLIENTCODE"
                    ModClientUtility.QuickCMBLoad("AMLAPRINCIPALSDF", v_ObjCmb, v_sKey, "", Nothing, Nothing, Nothing, 0, 0)
                Case "CMBNEWSUBPRODUCT"


                    Dim oSubProduct As RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable


                    oSubProduct = FendarenServices.UtilityService.GetLookUpData("AgentAttribute|Description",
                                                                          "_AgentAttributeSdf", v_sKey,
                                                                          " AgentAttributeCode = 'LodSubProduct'", Nothing, Nothing)

                    ' In VB a String compared with Nothing also matches an empty string, so the
                    ' blank row is added for an ellipsis press (key "") but not when the user has
                    ' typed a value such as "AB"; the blank row lets the user clear an optional
                    ' sub product.
                    If v_sKey = Nothing Then
                        Dim oRow As RS_UtilityService.dsSDFGeneral.GeneralLookUpRow
                        oRow = oSubProduct.NewGeneralLookUpRow
                        oRow("AgentAttribute") = ""
                        oRow("Description") = ""
                        oSubProduct.Rows.InsertAt(oRow, 0)
                    End If

                    ModClientUtility.SetCMB(v_ObjCmb, oSubProduct, "AgentAttribute|Description",
                                    "Sub Product|Desc", "100|250", 0, 0)

                Case "CMBNEWPREMIUMMODE"
                    ' Premium modes are a fixed in-memory list rather than a service lookup; Value
                    ' and Desc hold the same text, and the leading blank row keeps the field
                    ' optional.
                    Dim dtPremiumMode As New DataTable
                    dtPremiumMode.Columns.Add("Value", GetType(String))
                    dtPremiumMode.Columns.Add("Desc", GetType(String))
                    Dim dtRow As DataRow
                    dtRow = dtPremiumMode.NewRow
                    dtRow.Item("Value") = ""
                    dtRow.Item("Desc") = ""
                    dtPremiumMode.Rows.Add(dtRow)
                    dtRow = dtPremiumMode.NewRow
                    dtRow.Item("Value") = "Lump Sum"
                    dtRow.Item("Desc") = "Lump Sum"
                    dtPremiumMode.Rows.Add(dtRow)
                    dtRow = dtPremiumMode.NewRow
                    dtRow.Item("Value") = "Regular - Monthly"
                    dtRow.Item("Desc") = "Regular - Monthly"
                    dtPremiumMode.Rows.Add(dtRow)
                    dtRow = dtPremiumMode.NewRow
                    dtRow.Item("Value") = "Regular - Quarterly"
                    dtRow.Item("Desc") = "Regular - Quarterly"
                    dtPremiumMode.Rows.Add(dtRow)
                    dtRow = dtPremiumMode.NewRow
                    dtRow.Item("Value") = "Regular - Semi Annual"
                    dtRow.Item("Desc") = "Regular - Semi Annual"
                    dtPremiumMode.Rows.Add(dtRow)
                    dtRow = dtPremiumMode.NewRow
                    dtRow.Item("Value") = "Regular - Annual"
                    dtRow.Item("Desc") = "Regular - Annual"
                    dtPremiumMode.Rows.Add(dtRow)
                    ModClientUtility.SetCMB(v_ObjCmb, dtPremiumMode, "Value|Desc",
                                      "Value|Desc", "100|250", 0, 0)


                Case "CMBNEWRENEWAL"
                    ' The renewal flag is stored as a single code, "N" for New and "R" for
                    ' Renewal, with Desc shown beside it; the blank first row lets the field stay
                    ' empty.
                    Dim dtRenewal As New DataTable
                    dtRenewal.Columns.Add("Value", GetType(String))
                    dtRenewal.Columns.Add("Desc", GetType(String))
                    Dim dtRow As DataRow
                    dtRow = dtRenewal.NewRow
                    dtRow.Item("Value") = ""
                    dtRow.Item("Desc") = ""
                    dtRenewal.Rows.Add(dtRow)
                    dtRow = dtRenewal.NewRow
                    dtRow.Item("Value") = "N"
                    dtRow.Item("Desc") = "New"
                    dtRenewal.Rows.Add(dtRow)

                    dtRow = dtRenewal.NewRow
                    dtRow.Item("Value") = "R"
                    dtRow.Item("Desc") = "Renewal"
                    dtRenewal.Rows.Add(dtRow)
                    ModClientUtility.SetCMB(v_ObjCmb, dtRenewal, "Value|Desc",
                                       "Value|Desc", "100|250", 0, 0)


            End Select


        Catch ex As Exception
            ' The exception policy decides whether the error propagates: when HandleException
            ' returns True the original exception is rethrown, otherwise it is treated as handled
            ' here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub CmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' Only the ellipsis button triggers a load, and it loads without a key, so other
            ' editor buttons do nothing here.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                LoadCmb(sender)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' The text typed so far becomes the lookup key, so the popup reopens showing only
            ' matches for that text.
            If sender.Text Is Nothing = False Then
                LoadCmb(sender, sender.text)
                sender.ShowPopup()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub Initialise()
        ' The search defaults to a one-month window ending today, so the first search runs on
        ' recent lodgements without needing dates picked.
        dtpLodgeDateFr.EditValue = (Date.Today.AddMonths(-1))
        dtpLodgeDateTo.EditValue = Date.Today
        CmbAgentCode.SetMyValue("")
        CmbStockCode.SetMyValue("")

        CmbNewClientCode.SetMyValue("")
        cmbNewAgentCode.SetMyValue("")
        cmbNewPremiumMode.SetMyValue("")
        cmbNewRenewal.SetMyValue("")
        cmbNewSubProduct.SetMyValue("")

        ' The grid starts empty and nothing loads until Search is pressed.
        GridControl1.DataSource = Nothing
        GroupControlAddNewLod.Visible = False
        BtnDelete.Visible = False

    End Sub
#End Region


#Region "Load"


    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        LoadGrid()
    End Sub

    ''' <summary>
    ''' Runs the search with the current filter controls; an empty agent, policy or stock filter is
    ''' passed as is, so the service decides what an empty filter means.
    ''' </summary>
    Private Sub LoadGrid()
        Try
            Me.Cursor = Cursors.WaitCursor


            Dim DtAgentLod As New RS_Lodgement.DsProAgyBo.Lod_MainDataTable
            DtAgentLod = FendarenServices.LodgementService.Lod_Main_Get(CmbAgentCode.EditValue, txtAccPolicyNo.Text, CmbStockCode.EditValue, dtpLodgeDateFr.EditValue, dtpLodgeDateTo.EditValue)


            ' The focused row handle is read before the data source is swapped and put back
            ' afterwards, so after a reload, such as the one after a delete, the focus stays at
            ' the same position when that row index still exists.
            Dim iFocusedRowHandle As Integer = GridView1.FocusedRowHandle

            GridControl1.DataSource = DtAgentLod

            If iFocusedRowHandle >= 0 Then GridView1.FocusedRowHandle = iFocusedRowHandle

            Me.Cursor = Cursors.Default

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        Finally
            ' Resetting the cursor in Finally as well keeps it from being left as the wait cursor
            ' when the exception policy rethrows.
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnSingleEntry_Click(sender As Object, e As EventArgs) Handles btnSingleEntry.Click
        ' Agent, account/policy number, stock, client and fund code are mandatory; premium mode,
        ' renewal, sub product and effective date may be left blank. The fund code is filled only
        ' by the client code lookup below, so a client whose fund is missing cannot be saved.
        If String.IsNullOrEmpty(cmbNewAgentCode.EditValue) OrElse String.IsNullOrEmpty(txtNewAccPolicyNo.Text) OrElse String.IsNullOrEmpty(cmbNewStockCode.EditValue) OrElse String.IsNullOrEmpty(CmbNewClientCode.EditValue) OrElse String.IsNullOrEmpty(txtNewFundCode.Text) Then
            XtraMessageBox.Show("Please fill in all mandatory fields")
            Exit Sub
        End If

        If XtraMessageBox.Show(MYLanguage.Str_AreYouSureSave, MYLanguage.Stt_Delete, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Dim DtAgentLod As New RS_Lodgement.DsProAgyBo.Lod_MainDataTable
            Dim currentDateTime As DateTime = DateTime.Now

            ' A fresh one-row table is built for each save and sent whole to Lod_Main_Insert; the
            ' search grid is not reloaded afterwards, so the new row appears only on the next
            ' search.
            Dim NewData As RS_Lodgement.DsProAgyBo.Lod_MainRow = DtAgentLod.NewLod_MainRow()
            NewData.AgentCode = cmbNewAgentCode.EditValue
            NewData.CovenantCode = ""
            NewData.AccPolicyNo = txtNewAccPolicyNo.Text
            NewData.ProductCode = cmbNewStockCode.EditValue
            NewData.ClientCode = CmbNewClientCode.EditValue
            NewData.PremiumMode = cmbNewPremiumMode.EditValue
            ' A blank effective date is stored as 1 January 3000 rather than null, so anything
            ' reading EffectiveDate gets that far-future date for lodgements without one.
            If String.IsNullOrEmpty(dtpNewEffectiveDate.EditValue) Then
                NewData.EffectiveDate = New DateTime(3000, 1, 1)
            Else
                NewData.EffectiveDate = CDate(dtpNewEffectiveDate.EditValue)
            End If

            NewData.RenewalCase = cmbNewRenewal.EditValue
            NewData.qFundCode = txtNewFundCode.Text
            NewData.SubProduct = cmbNewSubProduct.EditValue

            ' New lodgements start with status "P", one of the statuses the delete button accepts,
            ' and are stamped with the current user and the time taken when Yes was confirmed.
            NewData.Status = "P"
            NewData.KeyInBy = SecurityManager.CurrentUser.U_ID
            NewData.KeyInDate = currentDateTime

            DtAgentLod.AddLod_MainRow(NewData)
            FendarenServices.LodgementService.Lod_Main_Insert(DtAgentLod)

            XtraMessageBox.Show("Agent Lodgement of Account/Policy No [" & txtNewAccPolicyNo.Text & "] has been saved successfully.")
        End If
    End Sub

    ''' <summary>
    ''' Runs while the client code is changing; the fund code is the client code with "WO" appended,
    ''' for example client C100 gives fund C100WO, and the box is filled only if GetFundByCode finds
    ''' that fund. A cleared client value leaves the fund box unchanged.
    ''' </summary>
    Private Sub CmbNewClientCode_EditValueChanging(sender As Object, e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles CmbNewClientCode.EditValueChanging

        If Not String.IsNullOrEmpty(e.NewValue) Then
            Dim custcode As String = e.NewValue & "WO"


            Dim CashList As New RS_SDFTran.dsSDFTran.aaAAAFundSdfDataTable
            CashList = FendarenServices.SDFTranService.GetFundByCode(custcode)
            If CashList Is Nothing OrElse CashList.Count <= 0 Then
                txtNewFundCode.Text = ""
                XtraMessageBox.Show("Account/Fund Code [" & custcode & "] not found. Please create the account before proceed")
            Else
                txtNewFundCode.Text = e.NewValue & "WO"
            End If
        End If

    End Sub
#End Region

#Region "Grid"

    ''' <summary>
    ''' Setting Handled for rows in status M, C, S1 or S2 skips the default drawing of the checkbox
    ''' selector cell, so those rows show no checkbox.
    ''' </summary>
    Private Sub GridView1_CustomDrawCell(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles GridView1.CustomDrawCell
        If e.Column.FieldName = "DX$CheckboxSelectorColumn" Then

            Dim row As DataRowView = CType(GridView1.GetRow(e.RowHandle), DataRowView)
            If row IsNot Nothing Then
                Dim cstatus As String = row("Status")

                Select Case cstatus
                    Case "M", "C", "S1", "S2"
                        e.Handled = True
                End Select

            End If
        End If
    End Sub
    ''' <summary>
    ''' Only the four submitted and error codes get a readable label; any other status, such as "P",
    ''' is shown as its raw code.
    ''' </summary>
    Private Sub GridView1_CustomColumnDisplayText(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs) Handles GridView1.CustomColumnDisplayText
        If e.Column.FieldName = "Status" Then
            If e.Value = "S1" Then
                e.DisplayText = "Submitted (Front Office)"
            ElseIf e.Value = "S2" Then
                e.DisplayText = "Submitted (Back Office)"
            ElseIf e.Value = "E1" Then
                e.DisplayText = "Error (Front Office)"
            ElseIf e.Value = "E2" Then
                e.DisplayText = "Error (Back Office)"
            End If
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Counts selected rows whose status is P, S1 or S2, using the same test as BtnDelete_Click, so
    ''' the number in the confirmation matches how many deletes will be attempted.
    ''' </summary>
    Private Function GetRowSelected() As Integer
        Dim rowselected As Integer = 0

        For Each rowHandle As Integer In GridView1.GetSelectedRows()
            Dim row As DataRow = GridView1.GetDataRow(rowHandle)
            If row("Status") = "P" OrElse row("Status") = "S2" OrElse row("Status") = "S1" Then
                rowselected += 1
            End If
        Next
        Return rowselected
    End Function
    Private Sub BtnDelete_Click(sender As Object, e As EventArgs) Handles BtnDelete.Click
        Dim iDeleted As Integer = 0
        Try
            ' GetRowSelected runs before the dialog opens, so the count reflects the selection at
            ' the moment the button was clicked.
            If XtraMessageBox.Show(MYLanguage.Str_AreYouSureToDeleteThisData &
                               " (" & GetRowSelected.ToString & " rows selected)", MYLanguage.Stt_Delete, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                For Each rowHandle As Integer In GridView1.GetSelectedRows()
                    Dim row As DataRow = GridView1.GetDataRow(rowHandle)
                    ' Rows in other statuses are passed over without a message, and each row is
                    ' deleted by its agent code, account/policy number and product code.
                    If row("Status") = "P" OrElse row("Status") = "S2" OrElse row("Status") = "S1" Then
                        FendarenServices.LodgementService.Lod_Main_Delete(row("AgentCode").ToString(),
                                                                row("AccPolicyNo").ToString(),
                                                                row("ProductCode").ToString())
                        iDeleted += 1
                    End If


                Next
                ' The reload runs only after every qualifying row has been processed, so the grid
                ' still shows the old rows if a delete fails partway.
                XtraMessageBox.Show(MYLanguage.Str_SuccessfullyDeleted & " (" & iDeleted.ToString & " record(s) deleted)")


                LoadGrid()
            End If
        Catch ex As Exception
            ' When a delete fails partway, the deletes already made are not undone, so the user is
            ' told how many went through before any rethrow.
            Dim rethrow As Boolean = ExceptionPolicy.HandleException(ex, "PresentationPolicy")
            If iDeleted > 0 Then
                XtraMessageBox.Show(iDeleted.ToString & " record(s) deleted)")
            End If

            If rethrow Then Throw
        End Try
    End Sub

    Private Sub BtnExcel_Click(sender As Object, e As EventArgs) Handles BtnExcel.Click
        Try
            Dim saveFileDialog As New SaveFileDialog()
            saveFileDialog.Filter = "Excel Files|*.xlsx"
            saveFileDialog.Title = "Export to Excel"
            saveFileDialog.FileName = "LodgementExport.xlsx"

            If saveFileDialog.ShowDialog() = DialogResult.OK Then
                ' ExportToXlsx writes the grid's current contents to the chosen path; cancelling
                ' the dialog writes nothing.
                GridControl1.ExportToXlsx(saveFileDialog.FileName)
                XtraMessageBox.Show("Export successful!", "Export", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            ' Export errors are only reported in a message box and never passed to the exception
            ' policy, unlike the other handlers in this form.
            XtraMessageBox.Show("Export failed: " & ex.Message, "Export", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
