' Lets a user pick an existing bank account number, view its stored details and replace the number
' with a new one. The combo's list is filled on demand through LoadCMB, either from the ellipsis
' button or from typed text, and a change of selection loads that account's fields into the text
' boxes. Edit unlocks the new-number box and locks the combo. Save checks that the new number is
' unused, inserts a copy of the record under it, repoints position transaction rows and deletes
' the old record. PageDefault followed by init returns the control to its starting state.
Imports FendarenMultilingual.LanguageManager
Imports System.ComponentModel
Imports FendarenServiceRef.FendarenServices
Imports DevExpress.XtraEditors.TextEdit
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_SDFAccounting
Imports System.Data

Public Class UcRPModifyBankAccNo
    Inherits DevExpress.XtraEditors.XtraUserControl
    ''' <summary>
    ''' Hold the last array passed to EnableCtl, one for a disable call and one for an enable call.
    ''' </summary>
    Private arObjLock_All, arObjUnlock_All() As Object
    ''' <summary>
    ''' Cleared just before a save and set by UpdateComplete, so UpdateComplete shows its success
    ''' message only on its first run after a save.
    ''' </summary>
    Private bCompleted As Boolean 
    Public Sub New()
        InitializeComponent()
        LblTitle.Text = MYLanguage.lbl_ModifyBankAccNo 

        ' Both handlers route to LoadCMB, so the lookup list is fetched only when the user asks
        ' for it, not at construction.
        AddHandler CMBBankAccNo.ButtonPressed, AddressOf ComboControl_ButtonPressed
        AddHandler CMBBankAccNo.ProcessNewValue, AddressOf ComboControl_ProcessNewValue
    End Sub
    ''' <summary>
    ''' Disables the detail boxes and the Edit button, drops the combo's data source and clears
    ''' every detail value to Nothing. It is called before init, which then overwrites these values
    ''' with empty strings.
    ''' </summary>
    Private Sub PageDefault()
        Dim arObj() As Object = {txtBankAccNo, txtCounterParty, txtPymtEntity, txtBankGLCode, txtCurrencyCode, txtDBank, txtLocalDBank, txtForeignDBank, txtBankType, btnEdit, txtBankAccName}
        Me.EnableCtl(arObj, False)

        CMBBankAccNo.Properties.DataSource = Nothing
        txtBankAccNo.EditValue = Nothing
        txtCounterParty.EditValue = Nothing
        txtPymtEntity.EditValue = Nothing
        txtBankGLCode.EditValue = Nothing
        txtCurrencyCode.EditValue = Nothing
        txtDBank.EditValue = Nothing
        txtLocalDBank.EditValue = Nothing
        txtForeignDBank.EditValue = Nothing
        txtDistDBank.EditValue = Nothing
        txtBankType.EditValue = Nothing
        txtBankAccName.EditValue = Nothing
        btnEdit.Visible = True
        btnSave.Visible = False
        CMBBankAccNo.Enabled = True
    End Sub

    ''' <summary>
    ''' Leaves the enabled state of most detail boxes as PageDefault set it; only txtBankAccNo is
    ''' disabled again and the combo re-enabled.
    ''' </summary>
    Public Sub init()
        CMBBankAccNo.EditValue = ""
        txtBankAccNo.EditValue = ""
        txtCounterParty.EditValue = ""
        txtPymtEntity.EditValue = ""
        txtBankGLCode.EditValue = ""
        txtCurrencyCode.EditValue = ""
        txtDBank.EditValue = ""
        txtLocalDBank.EditValue = ""
        txtForeignDBank.EditValue = ""
        txtDistDBank.EditValue = ""
        txtBankType.EditValue = ""
        txtBankAccName.EditValue=""
        btnEdit.Visible = True
        btnSave.Visible = False
        txtBankAccNo.Enabled = False
        CMBBankAccNo.Enabled = True
    End Sub

    Private Sub ComboControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' Only the ellipsis button triggers an unfiltered lookup; other buttons are ignored.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                LoadCMB(sender)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub ComboControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' ProcessNewValue fires when the typed text is not in the list; that text then becomes
            ' the lookup key that filters the results.
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Sets Enabled late-bound on each object, so any control in the array works. A Nothing array
    ''' does nothing and leaves both stored arrays unchanged.
    ''' </summary>
    Private Sub EnableCtl(ByVal v_arObj() As Object, ByVal v_bEnabled As Boolean)
        If Not IsNothing(v_arObj) Then
            For Each aObj In v_arObj
                aObj.enabled = v_bEnabled
            Next
            If v_bEnabled Then arObjUnlock_All = v_arObj
            If Not v_bEnabled Then arObjLock_All = v_arObj

        End If
    End Sub

    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing)
        Dim CMBName As String = v_ObjCmb.name
        Dim dt As DataTable

        Try
            ' Falls back to the editor properties' name when the control itself has no Name.
            If Len(CMBName) = 0 Then CMBName = v_ObjCmb.properties.name
            ' Matching is case-insensitive through UCase; a name with no Case branch loads
            ' nothing.
            Select Case UCase(CMBName)
                Case "CMBBANKACCNO"
                    dt = New DataTable
                    ' The pipe-separated column list lines up by position with the captions and
                    ' widths given to SetCMB: PaymentEntity is shown as "Payment Entity" at 150
                    ' and qBankAccNo as "Bank Acc No" at 100.
                    Dim sColname As String = "PaymentEntity" & "|" & "qBankAccNo"
                    dt = FendarenServices.UtilityService.GetLookUpData(sColname, "aaAAABankAccountSdf", v_sKey, Nothing, Nothing, Nothing)
                    ModClientUtility.SetCMB(v_ObjCmb, dt, sColname, "Payment Entity" & "|" & "Bank Acc No", "150|100", 1, 1)

            End Select


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub CMBBankAccNo_EditValueChanged(sender As Object, e As EventArgs) Handles CMBBankAccNo.EditValueChanged
        Dim Dt As New RS_SDFAccounting.dsSDFAccounting.aaAAABankAccountSdfSqlDataTable
        Try
            ' Runs only when the sender's value is non-empty, so the clears done by PageDefault
            ' and init do not trigger a lookup.
            If Len(ModClientUtility.CheckNothing(sender, "")) > 0 Then
                btnEdit.Enabled = True

                ' Looks up by the combo's text. If no row comes back, Dt(0) throws and the catch
                ' block passes the exception to the presentation policy.
                Dt = FendarenServices.SDFAccoutingService.GetDataByBankAcc(CMBBankAccNo.Text)
                txtCounterParty.Text = Dt(0).qCPCode
                txtPymtEntity.Text = Dt(0).PaymentEntity
                txtBankGLCode.Text = Dt(0).BankGL
                txtCurrencyCode.Text = Dt(0).qCurrencyCode
                txtDBank.Text = Dt(0).DedicatedBank
                txtLocalDBank.Text = Dt(0).DefaultedBankLoc
                txtForeignDBank.Text = Dt(0).DefaultedBankFor
                txtDistDBank.Text = Dt(0).DefaultedBankDist
                txtBankType.Text = Dt(0).BankFlag
                txtBankAccName.Text = Dt(0).BankAccName

            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnEdit_Click(sender As Object, e As EventArgs) Handles btnEdit.Click
        ' Swaps Edit for Save and locks the combo, so the old number stays fixed while the new one
        ' is typed.
        If CMBBankAccNo.EditValue <> "" Then
            btnSave.Visible = True
            btnSave.Enabled = True
            btnEdit.Visible = False
            txtBankAccNo.Enabled = True
            CMBBankAccNo.Enabled = False
        Else
            MessageBox.Show("Please select Bank Account first.")
        End If
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            ' Both the old number (combo text) and the new number must be non-empty before any
            ' service call is made.
            If CMBBankAccNo.Text <> "" Then
                If txtBankAccNo.Text <> "" Then
                    Dim Dt As New RS_SDFAccounting.dsSDFAccounting.aaAAABankAccountSdfSqlDataTable

                    Dim DtP As New RS_SDFAccounting.dsSDFAccounting.aaAAABankAccountSdfSqlDataTable
                    DtP = FendarenServices.SDFAccoutingService.GetDataByBankAcc(CMBBankAccNo.Text)

                    Dt = FendarenServices.SDFAccoutingService.GetDataByBankAcc(txtBankAccNo.Text)


                    ' Dt holds the rows already stored under the new number, so any row means the
                    ' number is taken.
                    If Dt.Count <> 0 Then
                        MessageBox.Show("Bank account number entered already exists", "Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        txtBankAccNo.Focus()
                    Else
                        bCompleted = False
                        ' The new row is built in the empty Dt and copies the displayed details,
                        ' with the new number replacing the old one.
                        Dim aaAAABankAccountSdfRow As RS_SDFAccounting.dsSDFAccounting.aaAAABankAccountSdfSqlRow = Dt.NewaaAAABankAccountSdfSqlRow
                        aaAAABankAccountSdfRow.qBankAccNo = txtBankAccNo.EditValue.ToString
                        aaAAABankAccountSdfRow.BankAccName = txtBankAccName.EditValue.ToString
                        aaAAABankAccountSdfRow.qCPCode = txtCounterParty.EditValue.ToString
                        aaAAABankAccountSdfRow.PaymentEntity = txtPymtEntity.EditValue.ToString
                        aaAAABankAccountSdfRow.BankGL = txtBankGLCode.EditValue.ToString
                        aaAAABankAccountSdfRow.qCurrencyCode = txtCurrencyCode.EditValue.ToString
                        aaAAABankAccountSdfRow.DedicatedBank = txtDBank.EditValue.ToString
                        aaAAABankAccountSdfRow.DefaultedBankLoc = txtLocalDBank.EditValue.ToString
                        aaAAABankAccountSdfRow.DefaultedBankFor = txtForeignDBank.EditValue.ToString
                        aaAAABankAccountSdfRow.DefaultedBankDist = txtDistDBank.EditValue.ToString
                        aaAAABankAccountSdfRow.BankFlag = txtBankType.EditValue.ToString
                        ' The entry date and user are stamped from the server clock and the
                        ' current user, not taken from the old record.
                        aaAAABankAccountSdfRow.KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                        aaAAABankAccountSdfRow.KeyInBy = SecurityManager.CurrentUser.U_ID
                        Dt.Rows.Add(aaAAABankAccountSdfRow)
                        ' The new record is inserted first, then positions are repointed, then the
                        ' old record is deleted, so the old number is removed only after the
                        ' earlier steps have run without throwing.
                        FendarenServices.SDFAccoutingService.UpdateBankAcc(Dt)

                        Dim stSqlS As String
                        ' Single quotes are doubled so each value stays one SQL string literal;
                        ' for example AB'1 is sent as 'AB''1'.
                        stSqlS = "Update BoAAAPositionTrn Set qBankAccNo = '" & Replace(txtBankAccNo.EditValue.ToString, "'", "''") & "' Where qBankAccNo = '" & Replace(CMBBankAccNo.Text, "'", "''") & "'"
                        FendarenServices.CommonService.RunQuery(stSqlS)

                        Dim stSql As String
                        ' Removes the old record last; any failure in an earlier step throws
                        ' before this line runs.
                        stSql = "Delete From aaAAABankAccountSdf where qBankAccNo = '" & Replace(CMBBankAccNo.Text, "'", "''") & "'"
                        FendarenServices.CommonService.RunQuery(stSql)

                        MessageBox.Show("Bank Account Number Changes Saved.", "Saved", MessageBoxButtons.OK, MessageBoxIcon.Information)

                        ' Resets the form so the combo must be picked again before another edit.
                        PageDefault()
                        init()
                    End If
                Else
                    MessageBox.Show("New Bank Account field cannot be blank", "Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txtBankAccNo.Focus()
                End If
            Else
                MessageBox.Show("Please re-select the bank account number to modify", "Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' An empty combo text here means the selection was lost, so the form is reset
                ' rather than saved.
                PageDefault()
                init()
                CMBBankAccNo.Focus()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Async completion handler. On success it shows a message once per save, resets the form and
    ''' sets bCompleted. On error it hides the wait form, re-enables the main form, then rethrows
    ''' the error text so the presentation policy handles it.
    ''' </summary>
    Private Sub UpdateComplete(ByVal sender As Object, ByVal R As AsyncCompletedEventArgs)
        Try
            If R.Error Is Nothing Then

                If Not bCompleted Then MessageBox.Show("New Bank Account No. updated", "Successful", MessageBoxButtons.OK, MessageBoxIcon.Information)

                PageDefault()
                init()

                bCompleted = True

            Else
                If FormWait.Visible Then
                    FormWait.Visible = False
                    FormMainInstance.SetEnableValue(True)
                End If

                Throw New Exception(R.Error.ToString)

            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
End Class
