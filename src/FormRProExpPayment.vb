' Lets the user enter a new property-expense payment for a stock code, or edit an existing one.
' The caller passes the transaction ID and stock code through set_Code before the form loads. On
' load, a non-empty transaction ID pulls the stored record from the property service into the
' editors. Saving validates the editors, then either fetches the stored row or builds a new one,
' copies the editor values into it and sends the table back through the service. The expense-type
' list loads only on demand, from the combo's Delete button or from typed text.
Imports DevExpress.XtraEditors.Controls
Imports FendarenServiceRef
Imports FendarenServiceRef.FendarenServices
Imports FendarenServiceRef.RS_RadarProperty.dsProProFo

Public Class FormRProExpPayment
#Region "Property"
    ''' <summary>
    ''' An empty string marks a new payment, and both the Load handler and BtnSave_Click branch on
    ''' it.
    ''' </summary>
    Dim m_TrxID As String = ""
    Dim m_sStockCode As String = ""
    ''' <summary>
    ''' Call this before the form is shown, because the Load handler reads both values.
    ''' </summary>
    Public Sub set_Code(ByVal v_sTrxID As String, ByVal v_sStockCode As String)
        m_TrxID = v_sTrxID
        m_sStockCode = v_sStockCode
    End Sub
#End Region

#Region "Initialization"
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Call ApplyUIText()

        Me.Text = MYLanguage.Hdr_PropertyExpensesPayment
        ' The handlers are attached here instead of with Handles, and they act only through
        ' sender.
        AddHandler CmbExpensesType.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbExpensesType.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbExpensesType.Spin, AddressOf CmbControl_Spin
    End Sub
    Private Sub ApplyUIText()
        Me.LbTitle.Text = MYLanguage.Hdr_PropertyExpensesPayment
        Me.lblStockCode.Text = MYLanguage.Lbl_ParcelCode
        Me.lblExpensesType.Text = MYLanguage.Lbl_ExpenseType
        Me.GrpPayment.Text = MYLanguage.Hdr_PropertyExpensesPayment
        Me.BtnSave.Text = MYLanguage.Btn_Save
        Me.lblPayDate.Text = MYLanguage.Lbl_PayDate
        Me.lblAccDate.Text = MYLanguage.Lbl_AccountingDate
        Me.lblAmount.Text = MYLanguage.Lbl_Amount


        TxtStockCode.SuperTip = GetSuperTips(MYLanguage.Stt_ParcelCode, MYLanguage.Stc_ParcelCode)
        CmbExpensesType.SuperTip = GetSuperTips(MYLanguage.Stt_ExpenseType, MYLanguage.Stc_ExpenseType)
        BtnSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)
        dtPayDate.SuperTip = GetSuperTips(MYLanguage.Stt_PayDate, MYLanguage.Stc_PayDate)
        dtAccDate.SuperTip = GetSuperTips(MYLanguage.Stt_AccountDate, MYLanguage.Stc_AccountDate)
        TxtAmount.SuperTip = GetSuperTips(MYLanguage.Stt_Amount, MYLanguage.Stc_Amount)
    End Sub
#End Region

#Region "Load Combo"
    Private Sub LoadCMB(ByVal v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        Try
            ' Matching uses the upper-cased control name, so any other combo passed in loads
            ' nothing.
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBEXPENSESTYPE"
                    ' A non-Nothing v_sKey carries the user's typed text, and Nothing comes from
                    ' the button reload.
                    QuickCMBLoad("EXPENSETYPEPDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select


        Catch ex As Exception
            ' A True result means the policy asks for the exception to go on, and the bare Throw
            ' keeps the original stack.
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub
#End Region

#Region "Combo Events"
    Private Sub CmbControl_ButtonPressed(sender As Object, e As ButtonPressedEventArgs)
        Try
            ' Pressing the Delete-kind button reloads the list and opens it, while Clear sets the
            ' value to an empty string.
            If e.Button.Kind = ButtonPredefines.Delete Then
                Call LoadCMB(sender)
                sender.ShowPopup()
            ElseIf e.Button.Kind = ButtonPredefines.Clear Then
                sender.EditValue = ""
            ElseIf e.Button.Kind = ButtonPredefines.Combo Then


            End If

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try

    End Sub
    Private Sub CmbControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' Under VB string comparison, empty text equals Nothing, so a blank entry triggers no
            ' reload.
            If sender.Text <> Nothing Then
                Call LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If



        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try

    End Sub
    Private Sub CmbControl_Spin(sender As Object, e As SpinEventArgs)
        ' Marking the spin as handled stops the arrow keys and mouse wheel from stepping through
        ' expense types.
        e.Handled = True
    End Sub
#End Region

#Region "Save"
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try
            Dim objValidator As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider = Me.dvpPayment

            ' When validation fails, nothing is sent and the form stays open.
            If objValidator.Validate = True Then
                Dim dtDistribution As New BoProExpPaymentTrnDataTable
                Dim PaymentDis As BoProExpPaymentTrnRow
                ' When editing, row 0 of the fetched table is changed in place, so the table sent
                ' back holds a modified row. An empty result throws here and goes to the policy.
                If m_TrxID <> "" Then
                    dtDistribution = FendarenServices.RadarPropertyService.GetBoProExpPaymentTrnByTrxID(m_TrxID)
                    PaymentDis = dtDistribution(0)

                Else
                    ' A new row starts detached, with an ID drawn from the "EXP" run number.
                    PaymentDis = dtDistribution.NewBoProExpPaymentTrnRow
                    PaymentDis.qProPaymentTrxID = FendarenServices.UtilityService.GetFendarenRunNo("EXP")

                End If

                PaymentDis.qStockCode = TxtStockCode.Text
                ' The stored expense type is the combo's displayed Text, not its EditValue.
                PaymentDis.qProExpensesTypeCode = CmbExpensesType.Text
                ' The time part is dropped, and the short-date string is converted back when it is
                ' assigned to the row's columns.
                PaymentDis.PayDate = dtPayDate.DateTime.ToShortDateString
                PaymentDis.AccDate = dtAccDate.DateTime.ToShortDateString
                PaymentDis.Amount = CDec(TxtAmount.Text)
                PaymentDis.KeyInDate = FendarenServices.UtilityService.g_dtSysNow()
                PaymentDis.keyInBy = SecurityManager.CurrentUser.U_ID

                ' Only the new row needs adding, because a fetched row already belongs to the
                ' table.
                If m_TrxID = "" Then
                    dtDistribution.Rows.Add(PaymentDis)
                End If

                FendarenServices.RadarPropertyService.Update_BoProExpPaymentTrn(dtDistribution)

                ' This message and the close happen only if the update call returned without
                ' throwing.
                MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Save, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try

    End Sub
#End Region

    Private Sub FormRProExpPayment_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The caller's stock code is shown read-only, and a found record overwrites it below.
            TxtStockCode.Text = m_sStockCode
            TxtStockCode.Enabled = False
            If m_TrxID <> "" Then
                Dim dtExpPayment As New BoProExpPaymentTrnDataTable
                dtExpPayment = FendarenServices.RadarPropertyService.GetBoProExpPaymentTrnByTrxID(m_TrxID)
                ' If no row is found, the other editors keep their designer values.
                If dtExpPayment.Rows.Count > 0 Then
                    TxtStockCode.Text = dtExpPayment(0).qStockCode
                    CmbExpensesType.SetMyValue(dtExpPayment(0).qProExpensesTypeCode)
                    dtAccDate.DateTime = dtExpPayment(0).AccDate
                    dtPayDate.DateTime = dtExpPayment(0).PayDate
                    TxtAmount.Text = dtExpPayment(0).Amount
                End If
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

End Class
