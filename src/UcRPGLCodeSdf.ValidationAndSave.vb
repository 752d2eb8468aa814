' Drives the editing of an account type's GL code set: it builds the codes from a product code,
' colours each code box by whether it fits the GL map library, and saves the codes as new GL chart
' entries. Typing a product code runs ValidateProdCode, whose assignments fire the
' EditValueChanged handlers, and these mark a bad code by setting its background to OrangeRed.
' That colour is the flag CheckBGColor reads before SaveRecord runs. The field sMode ("Add",
' "Edit" or empty) and the save button's caption carry state between handlers: btnNew and the
' first press of btnSave set the mode and call EditPage, and a save or Cancel returns through
' Init. Each check asks FendarenServices.SDFAccoutingService for the rows it needs when it runs,
' and nothing here keeps them.
Imports DevExpress.Data
Imports DevExpress.XtraEditors
Imports FendarenServiceRef
Partial Public Class UcRPGLCodeSdf
    Inherits DevExpress.XtraEditors.XtraUserControl


    ''' <summary>
    ''' Loss codes go through CheckFreeForm, so only their first three characters must match a map
    ''' entry under the "FxLoss" prefix. An empty box is not an error and gets the normal background
    ''' back.
    ''' </summary>
    Private Sub TxtRFXLoss_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRFXLoss.EditValueChanged
        If txtRFXLoss.Text <> "" Then
            If CheckFreeForm("FxLoss", txtRFXLoss) = False Then
                txtRFXLoss.Properties.Appearance.BackColor = Color.OrangeRed
            Else
                txtRFXLoss.Properties.Appearance.BackColor = Color.FromArgb(&HFF, &HF7, &HF5, &HF1)
            End If
        Else
            txtRFXLoss.Properties.Appearance.BackColor = Color.FromArgb(&HFF, &HF7, &HF5, &HF1)
        End If
    End Sub

    ''' <summary>
    ''' Same rule as txtRFXLoss, using the map entries under the "RelLoss" prefix.
    ''' </summary>
    Private Sub TxtRLoss_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRLoss.EditValueChanged
        If txtRLoss.Text <> "" Then
            If CheckFreeForm("RelLoss", txtRLoss) = False Then
                txtRLoss.Properties.Appearance.BackColor = Color.OrangeRed
            Else
                txtRLoss.Properties.Appearance.BackColor = Color.FromArgb(&HFF, &HF7, &HF5, &HF1)
            End If
        Else
            txtRLoss.Properties.Appearance.BackColor = Color.FromArgb(&HFF, &HF7, &HF5, &HF1)
        End If
    End Sub

    ''' <summary>
    ''' This box and txtTaxable take the loose branch of CheckFormatBreach: the code passes when it
    ''' equals any one map entry for the prefix plus the product code, not every one.
    ''' </summary>
    Private Sub TxtBSUnFXGnL_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBSUnFXGnL.EditValueChanged
        If txtBSUnFXGnL.Text <> "" Then
            If CheckFormatBreach("BS ValFXGain", txtBSUnFXGnL) = False Then
                txtBSUnFXGnL.Properties.Appearance.BackColor = Color.OrangeRed
            Else
                txtBSUnFXGnL.Properties.Appearance.BackColor = Color.FromArgb(&HFF, &HF7, &HF5, &HF1)
            End If
        Else
            txtBSUnFXGnL.Properties.Appearance.BackColor = Color.FromArgb(&HFF, &HF7, &HF5, &HF1)
        End If
    End Sub

    ''' <summary>
    ''' Same loose check as txtBSUnFXGnL, against the "Div Taxable" map entries.
    ''' </summary>
    Private Sub TxtTaxable_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTaxable.EditValueChanged
        If txtTaxable.Text <> "" Then
            If CheckFormatBreach("Div Taxable", txtTaxable) = False Then
                txtTaxable.Properties.Appearance.BackColor = Color.OrangeRed
            Else
                txtTaxable.Properties.Appearance.BackColor = Color.FromArgb(&HFF, &HF7, &HF5, &HF1)
            End If
        Else
            txtTaxable.Properties.Appearance.BackColor = Color.FromArgb(&HFF, &HF7, &HF5, &HF1)
        End If
    End Sub

    ''' <summary>
    ''' Refuses a pick that equals the code in txtFee, then empties the combo and puts focus back on
    ''' it for another choice. If clearing raises this event again, the empty text stops it at the
    ''' first test, so the message shows once.
    ''' </summary>
    Private Sub CmbPreAcq_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPreAcq.EditValueChanged
        If cmbPreAcq.Text <> "" Then
            If cmbPreAcq.Text = txtFee.Text Then
                MessageBox.Show(MYLanguage.Str_ReSelectGLCode, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Information)
                cmbPreAcq.Text = ""
                cmbPreAcq.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same guard as cmbPreAcq, comparing against the code in txtTaxRecover instead.
    ''' </summary>
    Private Sub CmbIncDebt_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbIncDebt.EditValueChanged
        If cmbIncDebt.Text <> "" Then
            If cmbIncDebt.Text = txtTaxRecover.Text Then
                MessageBox.Show(MYLanguage.Str_ReSelectGLCode, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Information)
                cmbIncDebt.Text = ""
                cmbIncDebt.Focus()
            End If
        End If
    End Sub


    ''' <summary>
    ''' Puts the control back in its browse state: pick lists locked, account type picker open, and
    ''' the save button showing Edit but disabled until CMBAccType_EditValueChanged enables it.
    ''' BtnNew_Click, BtnCancel_Click and SaveRecord all call it.
    ''' </summary>
    Public Sub Init()
        EnableCtl({cmbPreAcq, cmbTaxable, cmbIncDebt, cmbBSUnFXGnL, cmbTrCred, cmbTrDebt, cmbRFXLoss, cmbRLoss}, False)
        CMBAccType.Enabled = True
        btnSave.Enabled = False
        btnSave.Text = MYLanguage.Btn_EditS
        btnSave.Appearance.Image = My.Resources.Fendaren_Edit
        ' ClearFields also restores the normal background, which removes any OrangeRed mark that
        ' CheckBGColor would count.
        ClearFields(gcTransaction)
        ClearFields(gcDividend)
        ClearFields(gcValuation)
        ClearFields(gcFreeForm)
        ClearFields(gcReserve)

        ' Walks a copy of the invalid controls, so the loop does not depend on that list staying
        ' the same while their errors are removed.
        For Each v_cControl As Control In dvpSave.GetInvalidControls.ToArray
            dvpSave.RemoveControlError(v_cControl)
        Next
    End Sub

    ''' <summary>
    ''' Sets Enabled on each object through late binding, so any object with an Enabled property
    ''' works and one without it throws at run time. The last array locked or unlocked is kept in
    ''' arObjLock_All or arObjUnlock_All. A Nothing array changes nothing.
    ''' </summary>
    Private Sub EnableCtl(ByVal v_arObj() As Object, ByVal v_bEnabled As Boolean)
        If Not IsNothing(v_arObj) Then
            For Each v_obj In v_arObj
                v_obj.enabled = v_bEnabled
            Next
            If v_bEnabled = True Then
                arObjUnlock_All = v_arObj
            End If
            If v_bEnabled = False Then
                arObjLock_All = v_arObj
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as EnableCtl for Visible, keeping the last arrays in arObj_Visible and
    ''' arobj_Invisible.
    ''' </summary>
    Private Sub VisibleCtl(ByVal v_arObj() As Object, ByVal v_visible As Boolean)
        If Not IsNothing(v_arObj) Then
            For Each v_obj In v_arObj
                v_obj.visible = v_visible
            Next
            If v_visible = True Then
                arObj_Visible = v_arObj
            End If
            If v_visible = False Then
                arobj_Invisible = v_arObj
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fills every derived code box from the product code. Each code is the qGLMapLib value of the
    ''' first map row for a fixed prefix followed by the trimmed product code: with a first row of
    ''' "120" and product code "45", txtCost becomes "12045". Each assignment fires that box's
    ''' EditValueChanged handler, which colours it. A prefix with no map rows makes the (0) index
    ''' throw, which stops the fill at that box and goes to the Catch.
    ''' </summary>
    Private Sub ValidateProdCode(ByVal ProdCode As String)
        Try
            If Not IsNothing(txtProdCode.EditValue) Then
                ' IsNumeric returns how many characters are not digits, so any letter, space or
                ' sign rejects the code, clears it and returns focus. Only an all-digit code
                ' unlocks the eight pick lists and builds the codes.
                If IsNumeric(txtProdCode.EditValue.ToString) > 0 Then
                    MessageBox.Show(MYLanguage.Str_InvalidProductTypeCode, MYLanguage.Str_InputError, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    txtProdCode.EditValue = Nothing
                    txtProdCode.Focus()
                Else
                    EnableCtl({cmbPreAcq, cmbTaxable, cmbIncDebt, cmbBSUnFXGnL, cmbTrDebt, cmbTrCred, cmbRLoss, cmbRFXLoss}, True)
                    txtCost.EditValue = GetGLMapCode("BS Cost")(0)("qGLMapLib").ToString + Trim(txtProdCode.EditValue.ToString)
                    txtGains.EditValue = GetGLMapCode("PL Gains")(0)("qGLMapLib").ToString + Trim(txtProdCode.EditValue.ToString)
                    txtAmort.EditValue = GetGLMapCode("PL Amort")(0)("qGLMapLib").ToString + Trim(txtProdCode.EditValue.ToString)
                    txtAccretion.EditValue = GetGLMapCode("PL Accre")(0)("qGLMapLib").ToString + Trim(txtProdCode.EditValue.ToString)
                    txtIncome.EditValue = GetGLMapCode("PL Income")(0)("qGLMapLib").ToString + Trim(txtProdCode.EditValue.ToString)
                    txtFXGain.EditValue = GetGLMapCode("PL FxGnL")(0)("qGLMapLib").ToString + Trim(txtProdCode.EditValue.ToString)
                    txtTaxExempt.EditValue = GetGLMapCode("Div TaxExempt")(0)("qGLMapLib").ToString + Trim(txtProdCode.EditValue.ToString)
                    txtFee.EditValue = GetGLMapCode("Div Exp")(0)("qGLMapLib").ToString + Trim(txtProdCode.EditValue.ToString)
                    txtTaxRecover.EditValue = GetGLMapCode("Div TaxRec")(0)("qGLMapLib").ToString + Trim(txtProdCode.EditValue.ToString)
                    txtBSAmort.EditValue = GetGLMapCode("BS ValAmort")(0)("qGLMapLib").ToString + Trim(txtProdCode.EditValue.ToString)
                    txtBSAccre.EditValue = GetGLMapCode("BS ValAccr")(0)("qGLMapLib").ToString + Trim(txtProdCode.EditValue.ToString)
                    txtBSUnGnL.EditValue = GetGLMapCode("BS ValGain")(0)("qGLMapLib").ToString + Trim(txtProdCode.EditValue.ToString)
                    txtPLAmort.EditValue = GetGLMapCode("PL ValAmort")(0)("qGLMapLib").ToString + Trim(txtProdCode.EditValue.ToString)
                    txtPLAccre.EditValue = GetGLMapCode("PL ValAccr")(0)("qGLMapLib").ToString + Trim(txtProdCode.EditValue.ToString)
                    txtPLInVal.EditValue = GetGLMapCode("PL ValIncome")(0)("qGLMapLib").ToString + Trim(txtProdCode.EditValue.ToString)
                    txtPLUnGnL.EditValue = GetGLMapCode("PL ValGain")(0)("qGLMapLib").ToString + Trim(txtProdCode.EditValue.ToString)
                    txtPLUnFXGnL.EditValue = GetGLMapCode("PL ValFXGnL")(0)("qGLMapLib").ToString + Trim(txtProdCode.EditValue.ToString)
                    txtCTAmort.EditValue = GetGLMapCode("CTRL ValAmort")(0)("qGLMapLib").ToString + Trim(txtProdCode.EditValue.ToString)
                    txtCTAccre.EditValue = GetGLMapCode("CTRL ValAccr")(0)("qGLMapLib").ToString + Trim(txtProdCode.EditValue.ToString)
                    txtCTInVal.EditValue = GetGLMapCode("CTRL ValIncome")(0)("qGLMapLib").ToString + Trim(txtProdCode.EditValue.ToString)
                    txtCTUnGnL.EditValue = GetGLMapCode("CTRL ValGain")(0)("qGLMapLib").ToString + Trim(txtProdCode.EditValue.ToString)
                    txtCTUnFXGnL.EditValue = GetGLMapCode("CTRL ValFXGnL")(0)("qGLMapLib").ToString + Trim(txtProdCode.EditValue.ToString)
                    ' These three codes are fixed values and do not depend on the product code.
                    txtCustDebt.EditValue = "700300"
                    txtCustCred.EditValue = "300400"
                    txtFXControl.EditValue = "999999"
                End If
            End If

        Catch ex As Exception
            ' Errors go to the "PresentationPolicy" exception policy and are rethrown only when
            ' that policy asks for it.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Counts the characters that do not parse as a single-digit Integer. It returns 0 for an
    ''' all-digit string and for an empty one, and "12A4" gives 1. Callers treat a count above 0 as
    ''' not numeric.
    ''' </summary>
    Private Shared Function IsNumeric(ByVal value As String) As Integer
        Dim v_iOut As Integer
        Dim NumCount As Integer = 0
        If value <> String.Empty Then
            For Each charDigit As Char In value
                If Integer.TryParse(charDigit, v_iOut) = False Then
                    NumCount += 1
                End If
            Next
        End If

        Return NumCount
    End Function

    ''' <summary>
    ''' Resets only the direct children of a group, with exact type tests, so editors of other
    ''' types, or nested in inner containers, are left alone. Text boxes get empty text and the
    ''' normal background. Combo and lookup editors get an empty edit value.
    ''' </summary>
    Private Shared Sub ClearFields(ByVal parent As Control)
        For Each c As Control In parent.Controls
            If c.[GetType]() Is GetType(DevExpress.XtraEditors.TextEdit) Then
                c.Text = ""
                CType(c, TextEdit).Properties.Appearance.BackColor = Color.FromArgb(&HFF, &HF7, &HF5, &HF1)
            ElseIf c.[GetType]() Is GetType(DevExpress.XtraEditors.ComboBoxEdit) Then
                CType(c, ComboBoxEdit).EditValue = ""
            ElseIf c.[GetType]() Is GetType(FendarenControls.FendarenLookUpEdit) Then
                CType(c, FendarenControls.FendarenLookUpEdit).EditValue = ""
            End If
        Next
    End Sub

    ''' <summary>
    ''' Sets ReadOnly to False on each TextEdit directly in the group, so the codes can be typed.
    ''' BtnCancel_Click sets them back to True.
    ''' </summary>
    Private Shared Sub EnableReadOnly(ByVal parent As Control)
        For Each c As Control In parent.Controls
            If c.[GetType]() Is GetType(DevExpress.XtraEditors.TextEdit) Then
                CType(c, TextEdit).Properties.[ReadOnly] = False
            End If
        Next
    End Sub

    ''' <summary>
    ''' Registers each non-empty code in the group as a new GL chart entry through
    ''' AccountingService.AddNewGLChart, passing the description typed for the account type. Only
    ''' exact TextEdit and ComboBoxEdit children count, and cmbPreAcq and cmbIncDebt are skipped. A
    ''' failing call throws out of the loop, so codes after it in the group are not sent.
    ''' </summary>
    Private Function CreateNewGL(ByVal parent As Control) As Boolean
        For Each v_cControl As Control In parent.Controls
            ' Declared with an initializer inside the loop, so it starts False for every control.
            Dim v_bIsValuation As Boolean = False
            If (v_cControl.GetType Is GetType(DevExpress.XtraEditors.TextEdit)) Or (v_cControl.GetType Is GetType(DevExpress.XtraEditors.ComboBoxEdit)) Then
                If (v_cControl.Text <> "") And (v_cControl.Name <> "cmbPreAcq") And v_cControl.Name <> "cmbIncDebt" Then
                    ' Since only direct children are walked, this is True exactly when the group
                    ' passed in is gcValuation.
                    If v_cControl.Parent.Name = "gcValuation" Then
                        v_bIsValuation = True
                    End If
                    Call FendarenServices.AccountingService.AddNewGLChart(v_cControl.Text.ToString, v_bIsValuation, txtDescription.Text)
                End If
            End If
        Next

        Return True
    End Function

    ''' <summary>
    ''' Checks a derived code against the map rows for a prefix, with the product code as typed
    ''' appended to each row's qGLMapLib. Which of the two rules applies depends on the box name.
    ''' Returns True for a good code.
    ''' </summary>
    Private Function CheckFormatBreach(ByVal v_sPrefix As String, ByVal v_cTextBox As TextEdit) As Boolean
        Dim v_dtGLMap As RS_SDFAccounting.dsSDFAccounting.BoAAAGLMapLibrarySdfDataTable = FendarenServices.SDFAccoutingService.GetDataByPrefix(v_sPrefix)
        Dim v_iCount As Integer = 0
        ' Strict rule: the code must equal every row's value, so any mismatching row fails it.
        ' With rows "120" and "121" and product "45", "12045" fails on the second row. With no
        ' rows the count stays 0 and any code passes.
        If (v_cTextBox.Name <> "txtBSUnFXGnL" And v_cTextBox.Name <> "txtTaxable") Then
            For v_iRow As Integer = 0 To v_dtGLMap.Rows.Count - 1
                If v_cTextBox.Text.ToString <> (v_dtGLMap(v_iRow)("qGLMapLib") + txtProdCode.Text.ToString) Then
                    v_iCount = v_iCount + 1
                End If
            Next
            If v_iCount > 0 Then
                Return False
            Else
                Return True
            End If

        Else
            ' Loose rule for txtBSUnFXGnL and txtTaxable: one matching row is enough, so "12145"
            ' passes with rows "120" and "121". With no rows every code fails.
            For v_iRow As Integer = 0 To v_dtGLMap.Rows.Count - 1
                If v_cTextBox.Text.ToString = (v_dtGLMap(v_iRow)("qGLMapLib") + txtProdCode.Text.ToString) Then
                    v_iCount = v_iCount + 1
                End If
            Next
            If v_iCount > 0 Then
                Return True
            Else
                Return False
            End If
        End If
    End Function

    ''' <summary>
    ''' Passes when the first three characters of the code equal the qGLMapLib of any map row for
    ''' the prefix, and the rest of the code is not checked. A code shorter than three characters is
    ''' compared whole. With a row "140", "14099" passes and "14199" fails.
    ''' </summary>
    Private Function CheckFreeForm(ByVal v_sPrefix As String, ByVal v_cTextBox As TextEdit) As Boolean
        Dim v_dtGLMap As RS_SDFAccounting.dsSDFAccounting.BoAAAGLMapLibrarySdfDataTable = FendarenServices.SDFAccoutingService.GetDataByPrefix(v_sPrefix)
        Dim v_iCount As Integer = 0
        For v_iRow As Integer = 0 To v_dtGLMap.Rows.Count - 1
            If Strings.Left(v_cTextBox.Text, 3) = v_dtGLMap(v_iRow)("qGLMapLib") Then
                v_iCount = v_iCount + 1
            End If
        Next
        If v_iCount > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Returns the whole map table for the prefix, and ValidateProdCode reads only its first row.
    ''' </summary>
    Private Function GetGLMapCode(ByVal v_sPrefix As String) As RS_SDFAccounting.dsSDFAccounting.BoAAAGLMapLibrarySdfDataTable
        Return FendarenServices.SDFAccoutingService.GetDataByPrefix(v_sPrefix)
    End Function

    ''' <summary>
    ''' Returns False when any non-empty child text in the group, other than cmbPreAcq and
    ''' cmbIncDebt, equals a qGLCode already in the GL chart, and returns True when none does. The
    ''' full chart is fetched on each call, and every child's Text is compared, whatever its type.
    ''' </summary>
    Private Function CheckGLExist(ByVal parent As Control) As Boolean
        Dim v_dtGetGLChart As RS_SDFAccounting.dsSDFAccounting.BoAAAGLChartSdfDataTable = FendarenServices.SDFAccoutingService.GetGLChart
        Dim v_iCount As Integer = 0
        For Each v_cControl As Control In parent.Controls
            If (v_cControl.Text <> "") And (v_cControl.Name <> "cmbPreAcq") And (v_cControl.Name <> "cmbIncDebt") Then
                For v_iRow As Integer = 0 To v_dtGetGLChart.Rows.Count - 1
                    If v_cControl.Text = v_dtGetGLChart(v_iRow)("qGLCode") Then
                        v_iCount = v_iCount + 1
                    End If
                Next
            End If
        Next
        If v_iCount > 0 Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Returns True when any TextEdit directly inside any of the given groups has the OrangeRed
    ''' background that the validation handlers set. Groups are read through late binding on
    ''' Controls, and a Nothing array returns False.
    ''' </summary>
    Private Function CheckBGColor(ByVal v_arObj() As Object) As Boolean
        Dim v_iCount As Integer = 0
        If Not IsNothing(v_arObj) Then
            For Each v_obj In v_arObj
                For Each c As Control In v_obj.Controls
                    If c.[GetType]() Is GetType(DevExpress.XtraEditors.TextEdit) Then
                        If CType(c, TextEdit).Properties.Appearance.BackColor = Color.OrangeRed Then
                            v_iCount = v_iCount + 1
                        End If
                    End If
                Next
            Next
        End If

        If v_iCount > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    Private Sub SaveRecord()
        ' The dvpSave rules run first, and if any of them fails nothing is saved.
        If dvpSave.Validate = True Then
            Dim v_arObj() As Object = {gcTransaction, gcDividend, gcValuation, gcFreeForm, gcReserve}
            If sMode = "Add" Then
                ' Only a new account type is checked for codes already in the chart, and only in
                ' the transaction, dividend and valuation groups. Or does not short-circuit, so
                ' all three groups are checked and the chart is fetched three times.
                If (CheckGLExist(gcTransaction) = False) Or (CheckGLExist(gcDividend) = False) Or _
                    (CheckGLExist(gcValuation) = False) Then
                    ' The box has only an OK button, so dismissing it ends the save.
                    If MessageBox.Show(MYLanguage.Str_GLCodeExist, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Information) = Windows.Forms.DialogResult.OK Then
                        Exit Sub
                    End If
                End If
            End If
            ' Nothing is written until the user confirms, and choosing No leaves every field as
            ' typed.
            If MessageBox.Show(MYLanguage.Str_AreYouSureSave, MYLanguage.Str_SaveConfirmation, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                Exit Sub
            Else
                ' Every group is written, including gcFreeForm and gcReserve, which the existence
                ' check above does not cover.
                For Each v_obj As Control In v_arObj
                    CreateNewGL(v_obj)
                Next
                ' The header fields are cleared here because Init clears only the five groups.
                txtAccType.Text = ""
                txtDescription.Text = ""
                txtProdCode.Text = ""
                Init()
            End If
        End If
    End Sub


    Private Sub TxtProdCode_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtProdCode.Validating
    End Sub

    ''' <summary>
    ''' Each code built from a map library prefix is checked against that prefix, the same way as
    ''' txtBSUnFXGnL and txtTaxable. A code that does not match is marked OrangeRed, which
    ''' CheckBGColor then counts.
    ''' </summary>
    Private Sub TxtGLCode_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        txtCost.EditValueChanged, txtGains.EditValueChanged, txtAmort.EditValueChanged, txtAccretion.EditValueChanged, txtIncome.EditValueChanged, txtFXGain.EditValueChanged, _
        txtTaxExempt.EditValueChanged, txtFee.EditValueChanged, txtTaxRecover.EditValueChanged, txtBSAmort.EditValueChanged, txtBSAccre.EditValueChanged, txtBSUnGnL.EditValueChanged, _
        txtPLAmort.EditValueChanged, txtPLAccre.EditValueChanged, txtPLInVal.EditValueChanged, txtPLUnGnL.EditValueChanged, txtPLUnFXGnL.EditValueChanged, _
        txtCTAmort.EditValueChanged, txtCTAccre.EditValueChanged, txtCTInVal.EditValueChanged, txtCTUnGnL.EditValueChanged, txtCTUnFXGnL.EditValueChanged
        Dim v_cTextBox As TextEdit = CType(sender, TextEdit)
        Dim v_sPrefix As String = ""
        ' The prefixes are the ones ValidateProdCode builds each code from.
        Select Case v_cTextBox.Name
            Case "txtCost" : v_sPrefix = "BS Cost"
            Case "txtGains" : v_sPrefix = "PL Gains"
            Case "txtAmort" : v_sPrefix = "PL Amort"
            Case "txtAccretion" : v_sPrefix = "PL Accre"
            Case "txtIncome" : v_sPrefix = "PL Income"
            Case "txtFXGain" : v_sPrefix = "PL FxGnL"
            Case "txtTaxExempt" : v_sPrefix = "Div TaxExempt"
            Case "txtFee" : v_sPrefix = "Div Exp"
            Case "txtTaxRecover" : v_sPrefix = "Div TaxRec"
            Case "txtBSAmort" : v_sPrefix = "BS ValAmort"
            Case "txtBSAccre" : v_sPrefix = "BS ValAccr"
            Case "txtBSUnGnL" : v_sPrefix = "BS ValGain"
            Case "txtPLAmort" : v_sPrefix = "PL ValAmort"
            Case "txtPLAccre" : v_sPrefix = "PL ValAccr"
            Case "txtPLInVal" : v_sPrefix = "PL ValIncome"
            Case "txtPLUnGnL" : v_sPrefix = "PL ValGain"
            Case "txtPLUnFXGnL" : v_sPrefix = "PL ValFXGnL"
            Case "txtCTAmort" : v_sPrefix = "CTRL ValAmort"
            Case "txtCTAccre" : v_sPrefix = "CTRL ValAccr"
            Case "txtCTInVal" : v_sPrefix = "CTRL ValIncome"
            Case "txtCTUnGnL" : v_sPrefix = "CTRL ValGain"
            Case "txtCTUnFXGnL" : v_sPrefix = "CTRL ValFXGnL"
        End Select
        ' These names take the strict branch of CheckFormatBreach: the code must equal every map
        ' row for its prefix plus the product code, so a prefix with a single row accepts exactly
        ' the code ValidateProdCode built. An empty box is not flagged.
        If v_cTextBox.Text <> "" Then
            If CheckFormatBreach(v_sPrefix, v_cTextBox) = False Then
                v_cTextBox.Properties.Appearance.BackColor = Color.OrangeRed
            Else
                v_cTextBox.Properties.Appearance.BackColor = Color.FromArgb(&HFF, &HF7, &HF5, &HF1)
            End If
        Else
            v_cTextBox.Properties.Appearance.BackColor = Color.FromArgb(&HFF, &HF7, &HF5, &HF1)
        End If
    End Sub

    ''' <summary>
    ''' The four codes that also have a pick list must be one of the GL chart codes that list
    ''' offers (the map codes LoadCMB uses for the matching combo).
    ''' </summary>
    Private Sub TxtGLList_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPreAcq.EditValueChanged, txtIncDebt.EditValueChanged, txtTrDebt.EditValueChanged, txtTrCred.EditValueChanged
        Dim v_cTextBox As TextEdit = CType(sender, TextEdit)
        Dim v_arMapCode() As String = {}
        Dim v_bFound As Boolean = False
        Select Case v_cTextBox.Name
            Case "txtPreAcq" : v_arMapCode = {"130", "799"}
            Case "txtIncDebt" : v_arMapCode = {"139", "299"}
            Case "txtTrDebt" : v_arMapCode = {"200"}
            Case "txtTrCred" : v_arMapCode = {"300"}
        End Select
        If v_cTextBox.Text <> "" Then
            ' Each listed map code costs one GetGLChartByGLMapCode call per change. The text must
            ' equal a row's qGLCode exactly, so "13001" in txtPreAcq passes only if a chart row
            ' under map code 130 or 799 holds exactly that.
            For Each v_sMapCode As String In v_arMapCode
                For Each v_dr As DataRow In FendarenServices.SDFAccoutingService.GetGLChartByGLMapCode(v_sMapCode).Rows
                    If v_dr("qGLCode").ToString = v_cTextBox.Text Then v_bFound = True
                Next
            Next
        End If
        ' Empty text keeps the normal background, as in the other checks, so a cleared box never
        ' blocks Save.
        If v_cTextBox.Text <> "" And v_bFound = False Then
            v_cTextBox.Properties.Appearance.BackColor = Color.OrangeRed
        Else
            v_cTextBox.Properties.Appearance.BackColor = Color.FromArgb(&HFF, &HF7, &HF5, &HF1)
        End If
    End Sub

    Private Sub TxtProdCode_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtProdCode.EditValueChanged
        ' Every code is rebuilt from the product code as it is typed; an emptied code leaves the
        ' others as they are.
        If txtProdCode.Text <> "" Then
            ValidateProdCode(txtProdCode.Text)
        End If
    End Sub

    ''' <summary>
    ''' Picking an existing account type shows its investment type and description and allows Edit.
    ''' </summary>
    Private Sub CMBAccType_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CMBAccType.EditValueChanged
        Try
            ' ItemIndex is -1 when nothing is picked. It is also used as the row index into the
            ' bound DataTable, so the fields come from the right row only while the list shows
            ' rows in the table's order.
            If CMBAccType.ItemIndex > -1 Then
                Dim DT As DataTable = CMBAccType.Properties.DataSource
                txtAccType.EditValue = DT.Rows(CMBAccType.ItemIndex)("qAccType")
                txtInvType.EditValue = DT.Rows(CMBAccType.ItemIndex)("qInvType")
                txtDescription.EditValue = DT.Rows(CMBAccType.ItemIndex)("Description")
                btnSave.Enabled = True
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' A new account type must not be one that already exists.
    ''' </summary>
    Private Sub TxtAccType_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtAccType.Validating
        Try
            If sMode = "Add" And txtAccType.Text <> "" Then
                ' Any result other than "0" is taken to mean the type is already in
                ' BoAAAGLCodeSdf. Setting e.Cancel keeps focus in the box until the type is
                ' changed.
                If CStr(FendarenServices.UtilityService.GetDesc("qAccType", "BoAAAGLCodeSdf", "qAccType", txtAccType.Text, "")) <> "0" Then
                    MessageBox.Show(txtAccType.Text & MYLanguage.Str_AlreadyExist, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    e.Cancel = True
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Opens the account details and every code group for typing. Add also opens the new account
    ''' type; Edit keeps the one picked.
    ''' </summary>
    Private Sub EditPage()
        CMBAccType.Enabled = False
        txtAccType.Enabled = (sMode = "Add")
        txtDescription.Enabled = True
        txtProdCode.Enabled = True
        txtInvType.Enabled = True
        ' Only TextEdits are unlocked here, and the eight pick lists stay disabled until
        ' ValidateProdCode accepts a product code.
        For Each v_cGroup As Control In New Control() {gcTransaction, gcDividend, gcValuation, gcFreeForm, gcReserve}
            EnableReadOnly(v_cGroup)
        Next
        btnSave.Enabled = True
        btnSave.Text = MYLanguage.Btn_Save
        btnSave.Appearance.Image = My.Resources.Fendaren_Save
    End Sub

    Private Sub BtnNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNew.Click
        Try
            ' The mode is set first because EditPage reads it to decide whether the account type
            ' box opens.
            sMode = "Add"
            txtAccType.Text = ""
            txtDescription.Text = ""
            txtProdCode.Text = ""
            txtInvType.Text = ""
            ' Init must run before EditPage: Init sets the button back to a disabled Edit, and
            ' EditPage then turns it into an enabled Save.
            Init()
            EditPage()
            txtAccType.Focus()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The button reads Edit until pressed once, then Save. Save is refused while any code is
    ''' marked as wrong.
    ''' </summary>
    Private Sub BtnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            ' The caption doubles as state. Init sets it to Btn_EditS and EditPage sets it to
            ' Btn_Save, so the first press only opens editing and sets sMode to "Edit".
            If btnSave.Text = MYLanguage.Btn_EditS Then
                sMode = "Edit"
                EditPage()
            ElseIf CheckBGColor({gcTransaction, gcDividend, gcValuation, gcFreeForm, gcReserve}) Then
                ' Only TextEdits carry the OrangeRed flag, so only their codes can block the save
                ' here. dvpSave still checks its own rules inside SaveRecord.
                MessageBox.Show(MYLanguage.Str_InvalidGLCodeEntered, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                SaveRecord()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Try
            ' Clearing sMode makes later txtAccType validation skip the existence check until New
            ' is pressed again.
            sMode = ""
            txtAccType.Text = ""
            txtDescription.Text = ""
            txtProdCode.Text = ""
            txtInvType.Text = ""
            txtAccType.Enabled = False
            txtDescription.Enabled = False
            txtProdCode.Enabled = False
            txtInvType.Enabled = False
            ' The code boxes go back to read-only, as they start.
            For Each v_cGroup As Control In New Control() {gcTransaction, gcDividend, gcValuation, gcFreeForm, gcReserve}
                For Each c As Control In v_cGroup.Controls
                    If c.[GetType]() Is GetType(DevExpress.XtraEditors.TextEdit) Then CType(c, TextEdit).Properties.[ReadOnly] = True
                Next
            Next
            ' Init runs last, to clear the groups and return the save button to its disabled Edit
            ' state.
            Init()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
