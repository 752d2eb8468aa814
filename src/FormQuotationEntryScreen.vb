' Lets the user record a new order quotation by picking a product type, counterparty code and
' stock code from lookup combos and entering a price. The combos load their lists from the utility
' service only when the user presses the ellipsis button or types a value that is not in the list.
' The caller may call Set_ProductType before showing the form, and Load then fixes that product
' type and locks its combo. On save, the inputs are checked and the service is asked whether the
' same stock, product type and counterparty combination already exists. If it does not, one
' quotation row is written and the form closes, and ReturnRunningNo then gives the new quotation
' ID.
Imports FendarenMultilingual
Imports DevExpress.XtraEditors

Public Class FormQuotationEntryScreen

    Dim ProductType As String = ""
    ''' <summary>
    ''' Holds the quotation ID generated in BtnNew_Click. It stays empty if the form closes before a
    ''' row is built.
    ''' </summary>
    Dim runningNo As String = ""
    ''' <summary>
    ''' A preset product type from the caller. Load reads it, so it must be set before the form is
    ''' shown.
    ''' </summary>
    Dim m_ProductType As String = ""

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        AddHandler cmbProductType.ButtonPressed, AddressOf ComboControl_ButtonPressed
        ' All three combos share one ButtonPressed handler and one ProcessNewValue handler.
        ' LoadCmbCtrl tells the combos apart by control Name, so renaming a combo silently stops
        ' its list from loading.
        AddHandler cmbStockCode.ButtonPressed, AddressOf ComboControl_ButtonPressed
        AddHandler cmbCPCode.ButtonPressed, AddressOf ComboControl_ButtonPressed

        ' ProcessNewValue fires when the typed text does not match an existing lookup entry. That
        ' text is then used as a search key.
        AddHandler CType(cmbProductType, LookUpEditBase).ProcessNewValue, AddressOf ComboControl_ProcessNewValue
        AddHandler CType(cmbStockCode, LookUpEditBase).ProcessNewValue, AddressOf ComboControl_ProcessNewValue
        AddHandler CType(cmbCPCode, LookUpEditBase).ProcessNewValue, AddressOf ComboControl_ProcessNewValue
    End Sub
    Public Sub Set_ProductType(ByVal v_sProductType As String)
        m_ProductType = v_sProductType
    End Sub

    Private Sub FormQuotationEntryScreen_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Initialize clears every combo and re-enables the product type combo, so the preset
            ' value and the lock must come after it.
            Call Initialize()

            cmbProductType.SetMyValue(m_ProductType)

            If m_ProductType <> "" Then
                cmbProductType.Enabled = False
            Else
                cmbProductType.Enabled = True
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub
    ''' <summary>
    ''' Resets the entry fields and applies localized captions and tooltips. Both EditValue and Text
    ''' are cleared so no stale display text survives a reset.
    ''' </summary>
    Sub Initialize()
        Try

            Me.Text = MYLanguage.Str_NewOrderQuotation

            'go back enable
            cmbProductType.Enabled = True
            cmbCPCode.Enabled = True
            cmbStockCode.Enabled = True
            BtnNew.Enabled = True

            'clear field
            cmbProductType.EditValue = ""
            cmbCPCode.EditValue = ""
            cmbStockCode.EditValue = ""

            cmbProductType.Text = ""
            cmbCPCode.Text = ""
            cmbStockCode.Text = ""

            txtPrice.EditValue = ""

            'set language
            lblCPCode.Text = MYLanguage.Lbl_CounterPartyCode
            lblProductType.Text = MYLanguage.Lbl_ProductType
            lblStockCode.Text = MYLanguage.Lbl_StockCode
            lblPrice.Text = MYLanguage.Lbl_Price

            BtnNew.Text = MYLanguage.Btn_Save
            LblTitle.Text = MYLanguage.Str_NewOrderQuotation

            BtnNew.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)
            txtPrice.SuperTip = GetSuperTips(MYLanguage.Stt_Price, MYLanguage.Stc_PriceQuotation)
            cmbProductType.SuperTip = GetSuperTips(MYLanguage.Stt_ProductType, MYLanguage.Stc_ProductType)
            cmbCPCode.SuperTip = GetSuperTips(MYLanguage.Stt_CounterPartyCode, MYLanguage.Stc_CounterPartyCode)
            cmbStockCode.SuperTip = GetSuperTips(MYLanguage.Stt_StockCode, MYLanguage.Stc_StockCode)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Public Function ReturnProductType() As String
        Return ProductType
    End Function
    Public Function ReturnRunningNo() As String
        Return runningNo
    End Function

    Private Sub CmbProductType_EditValueChanged(sender As Object, e As EventArgs)
        Try
            ProductType = cmbProductType.EditValue.ToString

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Save runs in this order: designer validation, the positive-price rule, the duplicate check,
    ''' then the insert. Any failure before the insert leaves the form open with nothing written.
    ''' </summary>
    Private Sub BtnNew_Click(sender As Object, e As EventArgs) Handles BtnNew.Click
        Try

            ' This runs only the designer's not-blank rules. The positive-price check follows it.
            If Me.DvpInput.Validate() = False Then Exit Sub
            ' The price is converted from EditValue here. For example, "0.000" becomes 0 and shows
            ' the warning.
            If CDbl(txtPrice.EditValue) <= 0 Then
                MessageBox.Show(MYLanguage.Str_PriceMustMoreThan0, MYLanguage.Str_InvalidPrice, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                txtPrice.Focus()
                Exit Sub
            End If

            Dim ds As New FendarenServiceRef.RS_SDFGeneral.dsSDFGeneral.FoAAAQuotationTrnDataTable
            ' Asks the service for existing quotations with this exact stock code, product type
            ' and counterparty code.
            ds = FendarenServiceRef.FendarenServices.SDFGeneralService.GetDataByStockcodeProductTypeCPcode(cmbStockCode.EditValue.ToString, cmbProductType.EditValue.ToString, cmbCPCode.EditValue.ToString)

            ' A single match blocks the save, so each combination can be quoted only once through
            ' this form.
            If ds.Rows.Count > 0 Then
                MsgBox("Data repeat! Please select different Stock Code or CP Code.")
                Exit Sub
            End If

            Dim dt As New FendarenServiceRef.RS_SDFGeneral.dsSDFGeneral.FoAAAQuotationTrnDataTable
            Dim dr As FendarenServiceRef.RS_SDFGeneral.dsSDFGeneral.FoAAAQuotationTrnRow
            dr = dt.NewFoAAAQuotationTrnRow
            ' The service issues the quotation ID from its "QUO" running number.
            dr.qQuotationID = FendarenServiceRef.FendarenServices.UtilityService.GetFendarenRunNo("QUO")
            ' The ID is kept in runningNo so the caller can read it through ReturnRunningNo after
            ' the form closes.
            runningNo = dr.qQuotationID
            dr.QuotationDate = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
            dr.qStockCode = cmbStockCode.EditValue.ToString
            dr.qProductType = cmbProductType.EditValue.ToString
            dr.qCPCode = cmbCPCode.EditValue.ToString
            dr.Price = CDbl(txtPrice.EditValue)
            ' KeyInDate comes from the service's clock, not the client machine's clock.
            dr.KeyInDate = FendarenServiceRef.FendarenServices.UtilityService.g_dtSysNow()
            dr.KeyInBy = FendarenServiceRef.SecurityManager.CurrentUser.U_ID
            dt.AddFoAAAQuotationTrnRow(dr)
            ' The one-row table is sent for insert. The form closes only if this call returns
            ' without an exception.
            FendarenServiceRef.FendarenServices.SDFGeneralService.UpdateFoAAAQuotationTrn(dt)
            Me.Close()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Reformats the price on leaving the field: 12 decimals, digit grouping and no leading zero.
    ''' For example, "1234.5" becomes "1,234.500000000000" and "0.5" becomes ".500000000000".
    ''' </summary>
    Private Sub TxtPrice_Leave(sender As Object, e As EventArgs) Handles txtPrice.Leave
        Try
            If txtPrice.Text.Length > 0 Then
                txtPrice.Text = FormatNumber(txtPrice.Text, 12, TriState.False, TriState.UseDefault, TriState.True)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub TxtPrice_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPrice.KeyPress
        Try

            ' Key code 13 is Enter. The warning only refocuses the field and does not block
            ' anything; the save path repeats the check.
            If Asc(e.KeyChar) = 13 Then
                If CDbl(txtPrice.Text) <= 0 Then
                    MessageBox.Show(MYLanguage.Str_PriceMustMoreThan0, MYLanguage.Str_InvalidPrice, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    txtPrice.Focus()
                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Repeats the positive-price check after the field passes validation. This catches values
    ''' entered without pressing Enter.
    ''' </summary>
    Private Sub TxtPrice_Validated(sender As Object, e As EventArgs) Handles txtPrice.Validated
        Try
            If CDbl(txtPrice.Text) <= 0 Then
                MessageBox.Show(MYLanguage.Str_PriceMustMoreThan0, MYLanguage.Str_InvalidPrice, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                txtPrice.Focus()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the combo list filtered by the typed text and opens the dropdown so the user can
    ''' pick a match.
    ''' </summary>
    Private Sub ComboControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            If sender.text <> Nothing Then
                Call LoadCmbCtrl(sender, sender.text)
                sender.showpopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub ComboControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' The ellipsis button loads the full list, because no key is passed.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                Call LoadCmbCtrl(sender)
                sender.showpopup()
            End If

            ' The delete button clears the selection by setting EditValue to an empty string.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete Then
                sender.editvalue = ""
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' The key, caption and width strings are pipe-separated lists whose positions line up, so the
    ''' first key column gets the first caption and the first width. A control whose name matches no
    ''' case is left unchanged.
    ''' </summary>
    Private Sub LoadCmbCtrl(ByVal v_ObjCtrl As LookUpEdit, Optional ByVal v_skey As String = Nothing)
        Try
            With v_ObjCtrl.Properties
                Dim strKey As String
                Dim strCol As String
                Dim strColWidth As String
                Dim strTable As String
                Dim oGeneralLookUp As New FendarenServiceRef.RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
                Select Case v_ObjCtrl.Name
                    Case "cmbCPCode"
                        strKey = "qCPCode|CPName"
                        strCol = "CP Code|CP Name"
                        strColWidth = "100|250"
                        strTable = "aaAAACounterPartySdf"
                        oGeneralLookUp = FendarenServiceRef.FendarenServices.UtilityService.GetLookUpData(strKey, strTable, v_skey, "", Nothing, Nothing)
                        Call ModClientUtility.SetCMB(v_ObjCtrl, oGeneralLookUp, strKey, strCol, strColWidth, 0, 0)
                    Case "cmbStockCode"
                        strKey = "qStockCode|StockName"
                        strCol = "Stock Code|Stock Name"
                        strColWidth = "100|250"
                        strTable = "aaAAASecuritySdf"
                        ' Stock codes are filtered to the currently selected product type, so the
                        ' product type should be chosen first. Single quotes are doubled so a
                        ' value like O'X becomes 'O''X' inside the filter literal.
                        oGeneralLookUp = FendarenServiceRef.FendarenServices.UtilityService.GetLookUpData(strKey, strTable, v_skey, "qProductType = '" & Replace(cmbProductType.EditValue.ToString, "'", "''") & "'", Nothing, Nothing)
                        Call ModClientUtility.SetCMB(v_ObjCtrl, oGeneralLookUp, strKey, strCol, strColWidth, 0, 0)
                    Case "cmbProductType"
                        strKey = "qProductType|ProductTypeDesc"
                        strCol = "Product Type|Product Type Desc"
                        strColWidth = "100|250"
                        strTable = "aaAAAProductTypeSdf"
                        oGeneralLookUp = FendarenServiceRef.FendarenServices.UtilityService.GetLookUpData(strKey, strTable, v_skey, "", Nothing, Nothing)
                        Call ModClientUtility.SetCMB(v_ObjCtrl, oGeneralLookUp, strKey, strCol, strColWidth, 0, 0)
                End Select
            End With
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

End Class
