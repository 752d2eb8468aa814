' Lists the expense payment transactions for the property code chosen in a lookup, and lets the
' user add, edit, delete, refresh and export them. The lookup fills its list only on demand: the
' dropdown button or typed text calls LoadCMB before the popup opens. LoadGrid fetches rows for
' the lookup's current text from the property service and rebinds the grid. Each button that can
' change data calls LoadGrid afterwards. Edit and delete both key on the transaction id read from
' the focused grid row.
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_RadarProperty

Public Class UcRProExpPayment

#Region "Class Level Variables declarations"
    Public Sub New()
        InitializeComponent()
        ApplyUIText() ' Apply UI translations
        ' The handlers are attached after InitializeComponent because the lookup control must
        ' already exist.
        AddHandler CmbStockCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbStockCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbStockCode.Spin, AddressOf CmbControl_Spin
    End Sub

    ''' <summary>
    ''' Applies UI text translations for all controls
    ''' </summary>
    Private Sub ApplyUIText()
        ' Labels
        lblPropertyCode.Text = MYLanguage.Lbl_PropertyCode
        
        ' Grid Columns
        gvColPayDate.Caption = MYLanguage.Col_PayDate
        gvColExpenseType.Caption = MYLanguage.Col_ExpenseType
        gvColAccDate.Caption = MYLanguage.Col_AccDate
        gvColAmount.Caption = MYLanguage.Col_Amount
        gvColTrxID.Caption = MYLanguage.Col_TransactionID
        
        ' Group Box
        GrpExpPayment.Text = MYLanguage.Hdr_PropertyExpensesPayment
        
        ' SuperTips
        CmbStockCode.SuperTip = GetSuperTips(MYLanguage.Stt_PropertyCode, MYLanguage.Stc_PropertyCode)
        
        
    End Sub

    Private Sub LoadCMB(ByVal v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        Try
            ' Matches on the upper-cased control name, so any other control falls through and
            ' nothing is loaded.
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBSTOCKCODE"
                    ' The key is Nothing when the dropdown button is pressed and the typed text
                    ' when a new value is entered.
                    QuickCMBLoad("PROPERTYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case Else
                    ''No Action
            End Select
        Catch ex As Exception
            ' The policy decides whether the error is swallowed or rethrown; a bare Throw keeps
            ' the original stack trace.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    Private Sub CmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            Select Case e.Button.Kind
                Case DevExpress.XtraEditors.Controls.ButtonPredefines.Combo
                    ' The list is reloaded with no key on every dropdown press, then opened. The
                    ' sender is typed Object, so ShowPopup and EditValue resolve at run time.
                    LoadCMB(sender)
                    sender.ShowPopup()
                Case DevExpress.XtraEditors.Controls.ButtonPredefines.Delete
                    sender.EditValue = ""
                Case DevExpress.XtraEditors.Controls.ButtonPredefines.Search
                    'NoAction for the moment on Search
                Case Else
                    'No Action
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' In Visual Basic a string compared with Nothing is treated as empty, so empty text
            ' skips the reload.
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    Private Sub CmbControl_Spin(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.SpinEventArgs)
        ' Marking spin events handled stops the mouse wheel and arrow keys from stepping through
        ' the lookup's values.
        e.Handled = True
    End Sub
    Private Sub BtnExportToExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExportToExcel.Click
        Try

            Dim SFD As New SaveFileDialog
            SFD.Filter = "Excel file|*.xls"
            SFD.ShowDialog()
            ' A cancelled dialog leaves FileName empty, so nothing is written.
            If SFD.FileName <> "" Then
                GridExpPayment.ExportToXls(SFD.FileName)
            End If
            SFD.Dispose()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        Try

            Dim sCode As String = Nothing

            ' A negative handle means no data row is focused, so there is nothing to act on.
            If GridView.FocusedRowHandle < 0 Then Exit Sub
            sCode = GridView.GetRowCellDisplayText(GridView.FocusedRowHandle, "qProPaymentTrxID")

            If sCode = "" Then Exit Sub

            ' Anything other than Yes leaves the record untouched.
            If MessageBox.Show(MYLanguage.Str_Delete & " - " & sCode & "?", MYLanguage.Str_Delete, MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then Exit Sub
            Dim oDOPROEXPPAYMENTTRN As New dsProProFo.BoProExpPaymentTrnDataTable
            ' The new table created above is replaced by the table the service returns.
            oDOPROEXPPAYMENTTRN = FendarenServices.RadarPropertyService.GetBoProExpPaymentTrnByTrxID(sCode)

            If oDOPROEXPPAYMENTTRN.Rows.Count > 0 Then
                ' Delete marks the row as deleted rather than removing it, so the update call
                ' sends a delete for it. If the id returns no rows, nothing happens and no message
                ' appears.
                oDOPROEXPPAYMENTTRN(0).Delete()
                FendarenServices.RadarPropertyService.Update_BoProExpPaymentTrn(oDOPROEXPPAYMENTTRN)
                MessageBox.Show("Expenses Payment: " & sCode & " deleted.", MYLanguage.Str_Delete, MessageBoxButtons.OK, MessageBoxIcon.Information)
                LoadGrid()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
     End Sub

    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEdit.Click

        Try

            Dim oFrm As FormRProExpPayment
            Dim sCode As String = Nothing

            If GridView.FocusedRowHandle < 0 Then Exit Sub
            sCode = GridView.GetRowCellDisplayText(GridView.FocusedRowHandle, "qProPaymentTrxID")
            If sCode <> "" Then
                oFrm = New FormRProExpPayment
                ' Passes the transaction id and the current property code. BtnNew passes an empty
                ' id instead.
                oFrm.set_Code(sCode, CmbStockCode.Text)
                ' ShowDialog blocks until the form closes, so the reload below runs after any
                ' save, whatever the dialog's result.
                oFrm.ShowDialog()
                oFrm.Dispose()
                LoadGrid()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
     End Sub

    Private Sub BtnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRefresh.Click
        Try
            LoadGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
     End Sub

    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        Try
            ' A new payment is only offered when the property code passes the validation provider.
            ' Edit does not check this.
            If dvpPropertyCode.Validate Then
                Dim oFrm As New FormRProExpPayment
                oFrm.set_Code("", CmbStockCode.Text)
                oFrm.ShowDialog()
                oFrm.Dispose()
                LoadGrid()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
     End Sub

#End Region

#Region "Private Methods"
    Private Sub LoadGrid()
        Try
            Dim oDs As New dsProProFo.BoProExpPaymentTrnDataTable

            ' Filters on the lookup's displayed text, not its EditValue.
            oDs = FendarenServices.RadarPropertyService.GetBoProExpPaymentTrnByStockCode(CmbStockCode.Text)

            ' Clearing the data source first makes the grid drop the previous binding before the
            ' new table is attached.
            GridExpPayment.DataSource = Nothing
            GridExpPayment.DataSource = oDs
            GridView.BestFitColumns()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

#End Region

End Class
