' A user control that keeps records made of a counterparty code, fund, country, settlement
' currency, settlement code and transaction fee. All eight lookup combos fill their lists on
' demand through LoadCMB when the dropdown button is pressed or text is typed. The shared sMode
' ("Add", "Edit" or "Search") decides which checks InputValidate runs and which combo supplies the
' code on save. btnEdit's caption ("Edit" or "Save") is the two-state switch that btnEdit_Click
' reads. PageDefault_NA and CMBCustodian_EditValueChanged return the form to a locked view,
' EditPage unlocks it, and the search panel filters the service's table into grdCustodian.
Imports DevExpress.XtraEditors.Controls
Imports FendarenServiceRef

Public Class UcRPCustodianSDF
    ''' <summary>
    ''' Holds btnEdit's caption, captured at each click; it picks the edit or the save branch.
    ''' </summary>
    Private sName As String
    Private sSave As String
    ''' <summary>
    ''' Set by btnNew ("Add"), btnEdit ("Edit") and btnSearch ("Search"); it is read by EditPage,
    ''' InputValidate and the save branch.
    ''' </summary>
    Private sMode As String

    ''' <summary>
    ''' Returns to the browse view: CMBCustodian is shown in place of CMBCPCode and the detail
    ''' fields are locked. Every list is cleared so the next dropdown reloads it. The caption goes
    ''' back to "Edit", so the next btnEdit click takes the edit branch.
    ''' </summary>
    Private Sub PageDefault_NA()
        CMBCustodian.Visible = True
        CMBCPCode.Visible = False
        CMBFundCode.Enabled = False
        CMBCountryID.Enabled = False
        CMBSettCurrency.Enabled = False
        CMBSettCode.Enabled = False
        txtTransFee.Enabled = False

        CMBCustodian.Properties.DataSource = Nothing
        CMBCPCode.Properties.DataSource = Nothing
        CMBFundCode.Properties.DataSource = Nothing
        CMBCountryID.Properties.DataSource = Nothing
        CMBSettCurrency.Properties.DataSource = Nothing
        CMBSettCode.Properties.DataSource = Nothing
        txtTransFee.EditValue = ""

        btnEdit.Text = "Edit"
        btnEdit.Image = My.Resources.Fendaren_Edit
    End Sub

    ''' <summary>
    ''' In Add mode the custodian and detail lists are cleared, so values from a previously selected
    ''' row don't carry into a new record. In Edit mode the loaded values are kept and only
    ''' CMBCPCode is cleared. Both paths switch the caption to "Save".
    ''' </summary>
    Private Sub EditPage()
        If sMode = "Add" Then
            CMBFundCode.Enabled = True
            CMBCountryID.Enabled = True
            CMBSettCurrency.Enabled = True
            CMBSettCode.Enabled = True
            txtTransFee.Enabled = True

            CMBCustodian.Properties.DataSource = Nothing
            CMBFundCode.Properties.DataSource = Nothing
            CMBCountryID.Properties.DataSource = Nothing
            CMBSettCurrency.Properties.DataSource = Nothing
            CMBSettCode.Properties.DataSource = Nothing
            txtTransFee.EditValue = Nothing
        Else
            CMBFundCode.Enabled = True
            CMBCountryID.Enabled = True
            CMBSettCurrency.Enabled = True
            CMBSettCode.Enabled = True
            txtTransFee.Enabled = True
            CMBCPCode.Properties.DataSource = Nothing
        End If

        btnEdit.Text = "Save"
        btnEdit.Image = My.Resources.Fendaren_Add
    End Sub

    ''' <summary>
    ''' Checks run in order and the first failure wins, so only one message is shown and focus moves
    ''' to that control. For example, Add with CMBCPCode filled but CMBCountryID empty gives "Please
    ''' select Country ID" and returns False. Because the result starts as False, an exception that
    ''' the policy does not rethrow also yields False.
    ''' </summary>
    Private Function InputValidate() As Boolean
        Dim sMsg As String = ""
        InputValidate = False

        Try
            If sMode = "Search" Then
                If CheckNothing(CMBCPCodeS, "") = "" Then
                    CMBCPCodeS.Focus()
                    sMsg = "Please select Counter Party Code"
                ElseIf CheckNothing(CMBFundCodeS, "") = "" Then
                    CMBFundCodeS.Focus()
                    sMsg = "Please select Fund"
                End If
            Else
                If sMode = "Add" And CheckNothing(CMBCPCode, "") = "" Then
                    CMBCPCode.Focus()
                    sMsg = "Please select Counter Party Code"
                ElseIf sMode = "Edit" And CheckNothing(CMBCustodian, "") = "" Then
                    sMsg = "Please select Counter party code"
                ElseIf CheckNothing(CMBCountryID, "") = "" Then
                    CMBCountryID.Focus()
                    sMsg = "Please select Country ID"
                ElseIf CheckNothing(CMBFundCode, "") = "" Then
                    CMBFundCode.Focus()
                    sMsg = "Please select Fund"
                ElseIf CheckNothing(CMBSettCurrency, "") = "" Then
                    CMBSettCurrency.Focus()
                    sMsg = "Please select Settlement Currency"
                ElseIf CheckNothing(CMBSettCode, "") = "" Then
                    CMBSettCode.Focus()
                    sMsg = "Please select Settlement Code"
                ElseIf CheckNothing(txtTransFee, "") = "" Then
                    txtTransFee.Focus()
                    sMsg = "Please enter Transaction Fee"
                End If
            End If

            If Len(sMsg) > 0 Then
                MessageBox.Show(sMsg, "Input error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                InputValidate = True
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Function

    ''' <summary>
    ''' All eight combos share the two handlers, which dispatch by control name inside LoadCMB. A
    ''' new combo therefore needs both AddHandler lines and a Case there.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        AddHandler CMBCustodian.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler CMBCPCode.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler CMBFundCode.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler CMBCountryID.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler CMBSettCurrency.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler CMBSettCode.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler CMBCPCodeS.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler CMBFundCodeS.ButtonPressed, AddressOf comboControl_ButtonPressed

        AddHandler CMBCustodian.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler CMBCPCode.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler CMBFundCode.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler CMBCountryID.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler CMBSettCurrency.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler CMBSettCode.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler CMBCPCodeS.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler CMBFundCodeS.ProcessNewValue, AddressOf comboControl_ProcessNewValue
    End Sub

    ''' <summary>
    ''' Only the Combo dropdown button reloads the list before the popup opens; other button kinds
    ''' are ignored.
    ''' </summary>
    Private Sub comboControl_ButtonPressed(sender As Object, e As ButtonPressedEventArgs)
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Combo Then
                LoadCMB(sender)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Typed text is passed to LoadCMB as the key; when the text is empty nothing is loaded.
    ''' </summary>
    Private Sub comboControl_ProcessNewValue(sender As Object, e As ProcessNewValueEventArgs)
        Try
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The match uses the control's Name, falling back to Properties.Name when Name is empty. UCase
    ''' makes the match case-insensitive. Each case passes a pipe-separated field list with a
    ''' matching caption list to QuickCMBLoad.
    ''' </summary>
    Private Sub LoadCMB(v_ObjCmb As Object, Optional v_sKey As String = Nothing)
        Dim v_sCMB As String = v_ObjCmb.name
        If Len(v_sCMB) = 0 Then v_sCMB = v_ObjCmb.properties.name
        Select Case UCase(v_sCMB)
            Case "CMBCUSTODIAN"
                ' This list adds a computed row-number column A and carries every detail column.
                ' CMBCustodian_EditValueChanged reads those columns back by name, so renaming one
                ' here breaks that handler.
                QuickCMBLoad("CUSTSDF", v_ObjCmb, v_sKey, Nothing, "A= Row_Number() Over (Order by qCPCode,qFundCode,qCountryID)|qCPCode|qFundCode|qCountryID|SettCurrency|qSettleCode|TranFee", "Code|Counter Party Code|Fund Code| Country ID", "100|100|100|100", 0, 1)
            Case "CMBCPCODE"
                QuickCMBLoad("COUNTERPARTYSDF", v_ObjCmb, v_sKey, Nothing, "qCPCode|CPName", "Custodian Code|Custodian Name", "100|100", 0, 0)
            Case "CMBFUNDCODE"
                QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, Nothing, "qFundCode|FundName", "Fund Code|Fund Name", Nothing, 0, 1)
            Case "CMBCOUNTRYID"
                QuickCMBLoad("COUNTRYSDF", v_ObjCmb, v_sKey, Nothing, "qCountryID|CountryName", "Country ID | Country Name", Nothing, 0, 1)
            Case "CMBSETTCURRENCY"
                QuickCMBLoad("CURRENCYSDF", v_ObjCmb, v_sKey, Nothing, "qCurrencyCode|CurrencyName", "SettCurrency|Currency Name", Nothing, 0, 1)
            Case "CMBSETTCODE"
                QuickCMBLoad("SETTCODESDF", v_ObjCmb, v_sKey, Nothing, "qSettleCode|Description", "Settlement Code|Description", Nothing, 0, 1)
            Case "CMBCPCODES"
                QuickCMBLoad("COUNTERPARTYSDF", v_ObjCmb, v_sKey, Nothing, "qCPCode|CPName", "Custodian Code|Custodian Name", Nothing, 0, 1)
            Case "CMBFUNDCODES"
                QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, Nothing, "qFundCode|FundName", "Fund Code|Fund Name", Nothing, 0, 1)
        End Select
    End Sub

    ''' <summary>
    ''' Reads the selected row by ItemIndex from the combo's own DataTable and reloads each detail
    ''' combo, using that row's value as the key.
    ''' </summary>
    Private Sub CMBCustodian_EditValueChanged(sender As Object, e As EventArgs) Handles CMBCustodian.EditValueChanged
        Dim dtDataSource As DataTable

        dtDataSource = sender.properties.datasource

        If Len(CheckNothing(sender, "")) > 0 Then
            Dim iIndex As Integer = CMBCustodian.ItemIndex

            LoadCMB(CMBFundCode, dtDataSource.AsEnumerable.ElementAtOrDefault(iIndex).Item("qFundCode"))
            LoadCMB(CMBCountryID, dtDataSource.AsEnumerable.ElementAtOrDefault(iIndex).Item("qCountryID"))
            LoadCMB(CMBSettCurrency, dtDataSource.AsEnumerable.ElementAtOrDefault(iIndex).Item("SettCurrency"))
            LoadCMB(CMBSettCode, dtDataSource.AsEnumerable.ElementAtOrDefault(iIndex).Item("qSettleCode"))

            txtTransFee.EditValue = dtDataSource.AsEnumerable.ElementAtOrDefault(iIndex).Item("TranFee")

            ' After each reload the first item is selected, relying on the keyed load to put the
            ' matching entry first.
            CMBFundCode.ItemIndex = 0
            Dim dtDataSource_CountryID As DataTable
            Dim iRowCount As Integer = 0
            ' The country list is trimmed to one row. Rows whose qCountryID differs from the
            ' selected row's are removed, and iRowCount only advances past a match, so a removal
            ' never skips the row that moves into its place. Example: rows MY, SG with SG
            ' selected; MY at index 0 is removed, one row remains, and the loop ends.
            dtDataSource_CountryID = CMBCountryID.Properties.DataSource
            While dtDataSource_CountryID.Rows.Count <> 1
                If dtDataSource_CountryID.AsEnumerable.ElementAtOrDefault(iRowCount).Item("qCountryID") <> dtDataSource.AsEnumerable.ElementAtOrDefault(iIndex).Item("qCountryID") Then
                    dtDataSource_CountryID.Rows.Remove(dtDataSource_CountryID.AsEnumerable.ElementAtOrDefault(iRowCount))
                Else
                    iRowCount = iRowCount + 1
                End If
            End While
            CMBCountryID.ItemIndex = 0
            CMBSettCurrency.ItemIndex = 0
            CMBSettCode.ItemIndex = 0

            ' The detail fields are locked and the caption reset, so the chosen row stays
            ' read-only until Edit is pressed.
            CMBFundCode.Enabled = False
            CMBCountryID.Enabled = False
            CMBSettCurrency.Enabled = False
            CMBSettCode.Enabled = False
            txtTransFee.Enabled = False

            btnEdit.Text = "Edit"
            btnEdit.Image = My.Resources.Fendaren_Edit
        End If
    End Sub

    ''' <summary>
    ''' Swaps to the CMBCPCode picker so a new code can be chosen instead of an existing row.
    ''' </summary>
    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click
        sMode = "Add"
        CMBCustodian.Visible = False
        CMBCPCode.Visible = True

        EditPage()
    End Sub

    ''' <summary>
    ''' The branch is picked by the caption, not by sMode.
    ''' </summary>
    Private Sub btnEdit_Click(sender As Object, e As EventArgs) Handles btnEdit.Click
        Dim bCheck As Boolean
        Dim dTranFee As Double = 0
        Dim sCode As String = ""

        sName = btnEdit.Text
        ' An empty fee becomes 0; any other text is converted from txtTransFee.Text.
        dTranFee = IIf(txtTransFee.Text = "", 0, txtTransFee.Text)

        If sName = "Edit" Then
            sMode = "Edit"
            ' Validation here runs with sMode "Edit", which requires a CMBCustodian selection; if
            ' it fails, the page returns to its default state.
            bCheck = InputValidate()

            If bCheck Then
                CMBCustodian.Visible = True
                CMBCPCode.Visible = False

                EditPage()
            ElseIf (sName = "Edit") And Not bCheck Then
                PageDefault_NA()
            End If
        End If

        If sName = "Save" Then
            bCheck = InputValidate()
            If sMode = "Add" Then
                ' For Add, the code comes from CMBCPCode; for Edit, it comes from CMBCustodian's
                ' text. In each case the other combo's list is cleared.
                sCode = CheckNothing(CMBCPCode, "")
                CMBCustodian.Properties.DataSource = Nothing
            ElseIf sMode = "Edit" Then
                sCode = CMBCustodian.Text
                CMBCPCode.Properties.DataSource = Nothing
            End If

            ' Save is reached only after validation passes; on failure the caption stays "Save" so
            ' the user can correct the fields and retry.
            If bCheck Then Save(sCode, CheckNothing(CMBFundCode, ""), CheckNothing(CMBCountryID, ""), CheckNothing(CMBSettCurrency, ""), CheckNothing(CMBSettCode, ""), dTranFee)
        End If
    End Sub

    ''' <summary>
    ''' Discards unsaved changes by restoring the browse view.
    ''' </summary>
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        PageDefault_NA()
    End Sub

    Private Sub Save(v_sqCPCode As String, v_sqFundCode As String, v_sqCountryID As String, v_sSettCurrency As String, v_sqSettleCode As String, v_dTranFee As Double)
    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        ' Search mode makes InputValidate check only the two search combos.
        sMode = "Search"
        If InputValidate() Then
            Dim dsCustodian As FendarenServiceRef.RS_SDFCP.dsSDFCP.paaAAACustodianSdfCountry_SelectDataTable
            dsCustodian = New FendarenServiceRef.RS_SDFCP.dsSDFCP.paaAAACustodianSdfCountry_SelectDataTable
            ' The whole table comes from the service and is filtered on the client.
            dsCustodian = FendarenServices.SDFCPService.GetCustodian()
            ' Single quotes are doubled so the values stay inside the RowFilter string literals;
            ' for example, A'B becomes 'A''B'.
            grdCustodian.DataSource = New DataView(dsCustodian, "qCPCode='" & Replace(CStr(CMBCPCodeS.EditValue), "'", "''") & "' and qFundCode='" & Replace(CStr(CMBFundCodeS.EditValue), "'", "''") & "' ", "", DataViewRowState.CurrentRows)
            ' The empty-result message depends on gcCustodian's RowCount after the new DataSource
            ' is bound.
            If gcCustodian.RowCount = 0 Then
                MessageBox.Show("No record to list", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Clears both search lists and the grid; the lists reload on the next dropdown.
    ''' </summary>
    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        CMBCPCodeS.Properties.DataSource = Nothing
        CMBFundCodeS.Properties.DataSource = Nothing
        grdCustodian.DataSource = Nothing

    End Sub

End Class
