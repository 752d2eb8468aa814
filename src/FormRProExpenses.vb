' Creates or edits one property expense record identified by fund code, property code and expense
' code. The caller passes the codes through set_Code before the form loads. On load, a non-empty
' expense code locks the expense type and fills the fields from the matching row returned by
' RadarPropertyService. The two lookup combos fill their lists on demand, when the ellipsis button
' is pressed or text is entered. Saving validates the form, fills a new row or the fetched
' existing row, and sends the table back through Update_aaProExpensesPdf.
Imports FendarenServiceRef
Imports FendarenServiceRef.SecurityManager
Imports FendarenServiceRef.FendarenServices
Imports FendarenMultilingual

Public Class FormRProExpenses

    Private m_FundCode As String = ""
    Private m_PropertyCode As String = ""
    ''' <summary>
    ''' An empty expense code puts the form in new-record mode; any other value means edit mode for
    ''' both Load and BtnSave_Click.
    ''' </summary>
    Private m_ExpensesCode As String = ""
    ''' <summary>
    ''' Call this before the form loads, because the Load handler copies these fields into the
    ''' controls only once.
    ''' </summary>
    Public Sub set_Code(ByVal v_sFundCode As String, ByVal v_sPropertyCode As String, ByVal v_sExpensesCode As String)
        m_FundCode = v_sFundCode
        m_PropertyCode = v_sPropertyCode
        m_ExpensesCode = v_sExpensesCode
    End Sub


    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ApplyUIText()
        Me.Text = MYLanguage.Hdr_PropertyExpense

        ' Both combos share the same three handlers, and LoadCMB picks the list source from the
        ' sender's control name.
        AddHandler Me.CmbExpenseType.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler Me.CmbExpenseType.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler Me.CmbExpenseType.Spin, AddressOf CmbControl_Spin

        AddHandler Me.CmbCP.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler Me.CmbCP.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler Me.CmbCP.Spin, AddressOf CmbControl_Spin

    End Sub

    Private Sub ApplyUIText()
        Me.LbTitle.Text = MYLanguage.Hdr_PropertyExpense

        Me.lblExpenseType.Text = MYLanguage.Lbl_ExpenseType
        Me.BtnSave.Text = MYLanguage.Btn_Save


        Me.GrpExpense.Text = MYLanguage.Hdr_PropertyExpense

        Me.lblNextPaymentValueDate.Text = MYLanguage.Lbl_NextPaymentValueDate
        Me.lblNextPaymentFinalDueDate.Text = MYLanguage.Lbl_NextPaymentFinalDueDate
        Me.lblFrequency.Text = MYLanguage.Lbl_Frequency
        Me.lblPaymentExpiry.Text = MYLanguage.Lbl_PaymentExpiry
        Me.lblCP.Text = MYLanguage.Lbl_CounterParty
        Me.lblPaymentAmount.Text = MYLanguage.Col_Amount

        Me.CmbExpenseType.SuperTip = GetSuperTips(MYLanguage.Stt_ExpenseType, MYLanguage.Stc_ExpenseType)
        Me.BtnSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)

        Me.dtNextPaymentValueDate.SuperTip = GetSuperTips(MYLanguage.Stt_NextPaymentValueDate, MYLanguage.Stc_NextPaymentValueDate)
        Me.dtNextPaymentFinalDueDate.SuperTip = GetSuperTips(MYLanguage.Stt_NextPaymentFinalDueDate, MYLanguage.Stc_NextPaymentFinalDueDate)
        Me.TxtFrequency.SuperTip = GetSuperTips(MYLanguage.Stt_Frequency, MYLanguage.Stc_Frequency)
        Me.CmbPaymentExpiry.SuperTip = GetSuperTips(MYLanguage.Stt_PaymentExpiry, MYLanguage.Stc_PaymentExpiry)
        Me.CmbCP.SuperTip = GetSuperTips(MYLanguage.Stt_CounterParty, MYLanguage.Stc_CounterParty)
        Me.TxtPaymentAmount.SuperTip = GetSuperTips(MYLanguage.Stt_Amount, MYLanguage.Stc_Amount)

    End Sub

    Private Sub LoadCMB(ByVal v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_sKey As String = Nothing)

        Try
            ' The list source is matched on the upper-cased control Name, so a combo whose Name
            ' matches no Case loads nothing and raises no error.
            Select Case UCase(v_ObjCmb.Name)

                Case "CMBEXPENSETYPE"
                    ModClientUtility.QuickCMBLoad("EXPENSETYPEPDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBCP"
                    ModClientUtility.QuickCMBLoad("COUNTERPARTYSDF_FULL", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select
        Catch ex As Exception
            ' The exception is rethrown only when the policy handler returns True; otherwise it is
            ' swallowed and the form stays usable.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    Private Sub CmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)

        Try
            Select Case e.Button.Kind
                Case DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis
                    ' With no key passed, the combo loads its unfiltered list before the popup
                    ' opens.
                    LoadCMB(sender)
                    sender.ShowPopup()
                Case DevExpress.XtraEditors.Controls.ButtonPredefines.Delete
                    ' Clearing sets EditValue to an empty string rather than Nothing.
                    sender.EditValue = ""
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try

            ' In Visual Basic a string compared with Nothing is treated as an empty string, so
            ' empty text skips the reload.
            If sender.Text <> Nothing Then
                ' The typed text becomes the lookup key. The calls use late binding because sender
                ' is typed as Object.
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    Private Sub CmbControl_Spin(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.SpinEventArgs)
        ' Marking Spin as handled stops the mouse wheel and arrow keys from changing the selected
        ' value.
        e.Handled = True
    End Sub

    Private Sub FormRProExpenses_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            Me.TxtFundCode.Text = m_FundCode
            Me.TxtPropertyCode.Text = m_PropertyCode
            If m_ExpensesCode <> "" Then
                ' The expense type is part of the record key, so it is fixed in edit mode.
                Me.CmbExpenseType.SetMyValue(m_ExpensesCode)
                Me.CmbExpenseType.Enabled = False
                Dim dt As New RS_RadarProperty.dsProProFo.aaProExpensesPdfDataTable
                ' This replaces the empty table created on the line above.
                dt = FendarenServices.RadarPropertyService.GetaaProExpensesPdfByFundCode_StockCode_ExpenseCode(m_FundCode, m_PropertyCode, m_ExpensesCode)
                ' If no row comes back, the other fields keep their designer defaults, while the
                ' expense type stays locked.
                If dt.Rows.Count > 0 Then
                    Me.dtNextPaymentValueDate.DateTime = dt(0).NextPaymentValueDate
                    Me.dtNextPaymentFinalDueDate.DateTime = dt(0).NextPaymentFinalDueDate
                    Me.TxtFrequency.Text = dt(0).Frequency
                    Me.CmbPaymentExpiry.Text = dt(0).PaymentExpiry
                    Me.CmbCP.SetMyValue(dt(0).qCPCode)
                    Me.TxtPaymentAmount.Text = dt(0).PaymentAmount

                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        Try

            If Me.dvpExpenses.Validate() Then
                Dim m_rentinRow As RS_RadarProperty.dsProProFo.aaProExpensesPdfRow
                Dim m_rentinDataTable As New RS_RadarProperty.dsProProFo.aaProExpensesPdfDataTable
                ' New mode creates a detached row. Edit mode fetches the stored row again, and
                ' indexing row 0 raises an exception, handled by the policy, if the fetch returns
                ' nothing.
                If m_ExpensesCode = "" Then
                    m_rentinRow = m_rentinDataTable.NewaaProExpensesPdfRow
                Else
                    m_rentinDataTable = FendarenServices.RadarPropertyService.GetaaProExpensesPdfByFundCode_StockCode_ExpenseCode(m_FundCode, m_PropertyCode, m_ExpensesCode)
                    m_rentinRow = m_rentinDataTable(0)
                End If
                m_rentinRow.qFundCode = m_FundCode
                m_rentinRow.qStockCode = m_PropertyCode
                ' The codes are saved from the combos' Text, not their EditValue.
                m_rentinRow.qProExpensesCode = Me.CmbExpenseType.Text
                m_rentinRow.NextPaymentValueDate = Me.dtNextPaymentValueDate.DateTime
                m_rentinRow.NextPaymentFinalDueDate = Me.dtNextPaymentFinalDueDate.DateTime
                ' CDbl, CBool and CDec throw on text they cannot convert, for example
                ' CBool("Yes"). The exception then goes to the policy handler before anything is
                ' saved.
                m_rentinRow.Frequency = CDbl(Me.TxtFrequency.Text)
                m_rentinRow.PaymentExpiry = CBool(Me.CmbPaymentExpiry.Text)
                m_rentinRow.qCPCode = Me.CmbCP.Text
                m_rentinRow.PaymentAmount = CDec(Me.TxtPaymentAmount.Text)
                ' The key-in timestamp comes from the service call, not from the local clock.
                m_rentinRow.KeyInDate = FendarenServices.UtilityService.g_dtSysNow()
                m_rentinRow.KeyInBy = CurrentUser.U_ID

                ' Only a new row is added to the table. An edited row already belongs to the
                ' fetched table, so the update sends it as a modified row.
                If m_ExpensesCode = "" Then
                    m_rentinDataTable.Rows.Add(m_rentinRow)
                End If
                FendarenServices.RadarPropertyService.Update_aaProExpensesPdf(m_rentinDataTable)

                MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Save, MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' The form closes only after the update call returns without an exception.
                Me.Close()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


End Class
