' Edits or creates one bank account record, identified by a four-part key of account number, CP
' code, payment entity and currency. The caller passes the key through the Set methods and chooses
' IsEdit before the form loads. Load then fetches the record by that key and fills the controls.
' The lookup combos fill lazily through one shared dispatcher, LoadCmbCtrl. OK fetches the target
' row again, either the original row, an existing row with the typed key after the user agrees to
' overwrite it, or a new row; it then copies every field into that row and sends the table to the
' service.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Export.Xl
Imports DevExpress.XtraEditors
Imports DevExpress.XtraVerticalGrid
Imports FendarenCommonLib
Imports FendarenServiceRef

Public Class FormBankAccount2

    ''' <summary>
    ''' Defaults to True, which locks the four key fields at Load so an existing record's key cannot
    ''' be changed; False leaves them editable for entering a new key.
    ''' </summary>
    Public IsEdit As Boolean = True
    ''' <summary>
    ''' The original key, set only through the Set methods; Load and BtnOK_Click both use it to find
    ''' the record, and an empty account number means Load shows a blank form.
    ''' </summary>
    Dim BankAccNo As String = ""
    Dim CPCode As String = ""
    Dim PaymentEntity As String = ""
    Dim CurrencyCode As String = ""
    ''' <summary>
    ''' Shared by Load and BtnOK_Click; each fetch replaces it, and the table saved on OK is the one
    ''' fetched there, not the one filled at Load.
    ''' </summary>
    Dim dt As New FendarenServiceRef.RS_SDFAccounting.dsSDFAccounting.aaAAABankAccountSdfDataTable

    Public Sub New()
        InitializeComponent()
        ' All five combos share the same two handlers; LoadCmbCtrl tells them apart by control
        ' name.
        AddHandler cmbCPCode.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbPaymentEntity.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbBankGL.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbCurrencyCode.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbBankFlag.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbCPCode.ProcessNewValue, AddressOf ComboControl_ProcessNewValue
        AddHandler cmbPaymentEntity.ProcessNewValue, AddressOf ComboControl_ProcessNewValue
        AddHandler cmbBankGL.ProcessNewValue, AddressOf ComboControl_ProcessNewValue
        AddHandler cmbCurrencyCode.ProcessNewValue, AddressOf ComboControl_ProcessNewValue
        AddHandler cmbBankFlag.ProcessNewValue, AddressOf ComboControl_ProcessNewValue
    End Sub

    ''' <summary>
    ''' Calls on sender are resolved at run time, so they work for any combo wired in the
    ''' constructor. Ellipsis loads the full list with no search key and opens it; Delete clears the
    ''' value by setting it to an empty string.
    ''' </summary>
    Private Sub comboControl_ButtonPressed(ByVal sender As Object, ByVal e As ButtonPressedEventArgs)
        Try
            If (e.Button.Kind = ButtonPredefines.Ellipsis) Then
                LoadCmbCtrl(sender)
                sender.showpopup()
            End If

            If (e.Button.Kind = ButtonPredefines.Delete) Then
                sender.editvalue = ""
            End If
        Catch ex As Exception
            ' The exception is rethrown only when the presentation policy returns True; otherwise
            ' it is absorbed here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Runs when the typed text is not in the current list; the list is reloaded with that text as
    ''' a search key and reopened.
    ''' </summary>
    Private Sub ComboControl_ProcessNewValue(ByVal sender As Object, ByVal e As ProcessNewValueEventArgs)
        Try
            If sender.Text IsNot Nothing Then
                LoadCmbCtrl(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Maps the control name, compared without regard to case, to a lookup source; a Nothing key
    ''' loads the unfiltered list. A name that matches no case loads nothing.
    ''' </summary>
    Private Sub LoadCmbCtrl(ByVal v_ObjCtrl As LookUpEdit, Optional ByVal v_skey As String = Nothing)

        Dim v_LookEditRep As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = v_ObjCtrl.Properties
        Dim ds As New FendarenServiceRef.RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable


        Try
            Select Case UCase(v_ObjCtrl.Name)
                Case UCase("cmbCPCode")
                    QuickCMBLoad("CP_BROKER_FI", v_ObjCtrl, v_skey)

                Case UCase("cmbPaymentEntity")

                    QuickCMBLoad("PAYMENTENTITYSDF", v_ObjCtrl, v_skey)

                Case UCase("cmbBankGL")
                    QuickCMBLoad("GLCHARTSDFNOBLOCK", v_ObjCtrl, v_skey)

                Case UCase("cmbCurrencyCode")
                    QuickCMBLoad("CURRENCYSDF", v_ObjCtrl, v_skey)

                Case UCase("cmbBankFlag")
                    ' Bank flag options come from a generic option table. The nested subqueries
                    ' walk from the wizard for this table to its group, then to the BankFlag
                    ' field, and take one row at each level with top 1.
                    ds = FendarenServices.UtilityService.GetLookUpData("AWO_Title|AWO_Value", "_AutoWizardOption", v_skey, "AWO_AWF_ID =
 (select top 1 AWF_ID from _AutoWizardField where AWF_FieldName='BankFlag' and AWF_AWG_ID =
 (select top 1 AWG_ID from _AutoWizardGroup where AWG_AW_ID = ( select top 1 AW_ID from _AutoWizard where AW_TableName='aaAAABankAccountSdf'))) ")
                    ' Shows the title and value columns at widths 100 and 250.
                    SetCMB(v_ObjCtrl, ds, "AWO_Title|AWO_Value", "Title|Value", "100|250", 0)

                Case UCase("cmbFundCode")
                    QuickCMBLoad("ALLFUNDSDF", v_ObjCtrl, v_skey)

            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    ''' <summary>
    ''' These setters only store values; they must be called before the form loads, because Load and
    ''' OK read them.
    ''' </summary>
    Sub SetBankAccNo(ByVal BankAcc As String)
        Try
            BankAccNo = BankAcc

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Sub SetCPCode(ByVal v_qCPCode As String)
        Try
            CPCode = v_qCPCode
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Sub SetPaymentEntity(ByVal v_qPaymentEntity As String)
        Try
            PaymentEntity = v_qPaymentEntity
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Sub SetCurrencyCode(ByVal v_CurrencyCode As String)
        Try
            CurrencyCode = v_CurrencyCode
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' The two branches load the same data; they differ only in whether the key fields are
    ''' disabled.
    ''' </summary>
    Private Sub FormBankAccount2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If IsEdit = True Then
            txtBankAccNo.Enabled = False
            cmbCPCode.Enabled = False
            cmbPaymentEntity.Enabled = False
            cmbCurrencyCode.Enabled = False
            Try
                If BankAccNo <> "" Then
                    dt = FendarenServices.SDFAccoutingService.GetBankAccByPK(BankAccNo, CPCode, PaymentEntity, CurrencyCode)
                    ' Only the first returned row is shown; if none comes back, the controls stay
                    ' empty.
                    If dt.Rows.Count > 0 Then
                        txtBankAccNo.Text = dt(0).qBankAccNo
                        cmbCPCode.SetMyValue(dt(0).qCPCode)
                        cmbPaymentEntity.SetMyValue(dt(0).PaymentEntity)
                        cmbCurrencyCode.SetMyValue(dt(0).qCurrencyCode)
                        cmbBankFlag.SetMyValue(dt(0).BankFlag)
                        cmbBankGL.SetMyValue(dt(0).BankGL)
                        txtBankAccName.Text = dt(0).BankAccName
                        txtFundCode.Text = dt(0).qFundCode
                        txtDedicatedBank.Text = dt(0).DedicatedBank
                        txtDefaultedBankLoc.Text = dt(0).DefaultedBankLoc
                        txtDefaultedBankDist.Text = dt(0).DefaultedBankDist
                        txtDefaultedBankFor.Text = dt(0).DefaultedBankFor
                    End If
                End If

            Catch ex As Exception
                If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
            End Try
        Else

            Try
                If BankAccNo <> "" Then
                    dt = FendarenServices.SDFAccoutingService.GetBankAccByPK(BankAccNo, CPCode, PaymentEntity, CurrencyCode)
                    If dt.Rows.Count > 0 Then
                        txtBankAccNo.Text = dt(0).qBankAccNo
                        cmbCPCode.SetMyValue(dt(0).qCPCode)
                        cmbPaymentEntity.SetMyValue(dt(0).PaymentEntity)
                        cmbCurrencyCode.SetMyValue(dt(0).qCurrencyCode)
                        cmbBankFlag.SetMyValue(dt(0).BankFlag)
                        cmbBankGL.SetMyValue(dt(0).BankGL)
                        txtBankAccName.Text = dt(0).BankAccName
                        txtFundCode.Text = dt(0).qFundCode
                        txtDedicatedBank.Text = dt(0).DedicatedBank
                        txtDefaultedBankLoc.Text = dt(0).DefaultedBankLoc
                        txtDefaultedBankDist.Text = dt(0).DefaultedBankDist
                        txtDefaultedBankFor.Text = dt(0).DefaultedBankFor
                    End If
                End If

            Catch ex As Exception
                If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
            End Try

        End If
    End Sub

    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles BtnOK.Click
        Dim dr As FendarenServiceRef.RS_SDFAccounting.dsSDFAccounting.aaAAABankAccountSdfRow
        ' If validation fails, nothing is fetched or saved and the form stays open.
        If dvpBankAcc.Validate = True Then
            ' When the form was opened on an existing key, this finds that same row, so an edit
            ' updates it in place.
            dt = FendarenServices.SDFAccoutingService.GetBankAccByPK(BankAccNo, CPCode, PaymentEntity, CurrencyCode)
            If dt.Rows.Count > 0 Then
                dr = dt(0)
            Else
                ' Otherwise the typed key is checked for an existing record; Yes reuses that row
                ' and overwrites it, and No leaves the form open with nothing saved.
                dt = FendarenServices.SDFAccoutingService.GetBankAccByPK(txtBankAccNo.Text, cmbCPCode.Text, cmbPaymentEntity.Text, cmbCurrencyCode.Text)
                If dt.Rows.Count > 0 Then
                    If MessageBox.Show(MYLanguage.Str_RecordFound_Overwrite, MYLanguage.Str_RecordFound, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                        dr = dt(0)
                    Else
                        Exit Sub
                    End If
                Else
                    ' NewRow gives a detached row, which is attached to the table further down.
                    dr = dt.NewRow
                End If
            End If

            ' The combos' displayed text is stored, not their EditValue.
            dr.qBankAccNo = txtBankAccNo.Text
            dr.BankAccName = txtBankAccName.Text
            dr.qCPCode = cmbCPCode.Text
            dr.qFundCode = txtFundCode.Text
            dr.PaymentEntity = cmbPaymentEntity.Text
            dr.BankGL = cmbBankGL.Text
            dr.qCurrencyCode = cmbCurrencyCode.Text
            dr.DedicatedBank = txtDedicatedBank.Text
            dr.DefaultedBankLoc = txtDefaultedBankLoc.Text
            dr.DefaultedBankFor = txtDefaultedBankFor.Text
            dr.DefaultedBankDist = txtDefaultedBankDist.Text
            dr.BankFlag = cmbBankFlag.Text
            ' Every save stamps the service's current time and the signed-in user, overwriting any
            ' earlier values.
            dr.KeyInDate = FendarenServices.UtilityService.g_dtSysNow
            dr.KeyInBy = SecurityManager.CurrentUser.U_ID

            ' Only a new row is detached; a fetched row already belongs to dt, and adding it again
            ' would fail.
            If dr.RowState = DataRowState.Detached Then
                dt.Rows.Add(dr)
            End If
            ' The whole table is sent, holding either the edited fetched row or the single added
            ' row; the form closes only after this call returns.
            FendarenServices.SDFAccoutingService.UpdateBankAccNo(dt)
            MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()

        End If
    End Sub

End Class
