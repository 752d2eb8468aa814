' A form for adding a currency pair built from a base and a quote currency, or for editing the
' description of an existing one. The constructor runs Init while the pair key is still empty, so
' the form opens in add mode; to edit, a caller sets the key with SetCurrencyPair and calls Init
' again, which loads the record through LoadCcyPair and locks both combos. In add mode, combo
' changes build the "BASE/QUOTE" label, and BtnSave_Click checks the service for a duplicate
' before inserting. In edit mode, it updates the row already held in DTCcyPair. Combo lists are
' filled on demand by LoadCMB.
Imports DevExpress.XtraEditors
Imports System.Windows.Forms
Imports FendarenServiceRef
Imports FendarenServiceRef.FendarenServices
Imports FendarenServiceRef.RS_SDFRateRef.dsSDFRateRef


Public Class FormCurrencyPairSdf

#Region " Class Level Declarations "

    ''' <summary>
    ''' Controls whose validation errors Init clears; filled in the constructor.
    ''' </summary>
    Dim objValidate As Object()
    ''' <summary>
    ''' Pair key in "BASE/QUOTE" form; empty means add mode, non-empty means edit mode in Init and
    ''' BtnSave_Click.
    ''' </summary>
    Dim m_sCcyPair As String = ""
    ''' <summary>
    ''' In edit mode holds the record fetched by LoadCcyPair, which the save path changes in place
    ''' and sends back.
    ''' </summary>
    Dim DTCcyPair As New aaAAACurrencyPairSdfDataTable

#End Region

#Region " Custom Property "
    ''' <summary>
    ''' Only stores the key; nothing is loaded until Init runs again.
    ''' </summary>
    Public Sub SetCurrencyPair(ByVal v_sCcyPair As String)
        Try
            m_sCcyPair = v_sCcyPair
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub
#End Region

#Region " Constructor "

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        Me.InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ApplyUIText()
        ' Both combos share the same handlers, which tell them apart by control name.
        AddHandler cmbBaseCurrency.ButtonPressed, AddressOf ComboControl_ButtonPressed
        AddHandler cmbBaseCurrency.ProcessNewValue, AddressOf ComboControl_ProcessNewValue
        AddHandler cmbQuoteCurrency.ButtonPressed, AddressOf ComboControl_ButtonPressed
        AddHandler cmbQuoteCurrency.ProcessNewValue, AddressOf ComboControl_ProcessNewValue

        ' Must be built before Init, which loops over it.
        objValidate = New Object() {cmbBaseCurrency, cmbQuoteCurrency}

        ' The key is still empty here, so this call always takes the add-mode branch.
        Init()

    End Sub

#End Region

#Region " Multilingual "
    Private Sub ApplyUIText()

        Me.lblBaseCurrency.Text = MYLanguage.Lbl_BaseCurrency
        Me.lblQuoteCurrency.Text = MYLanguage.Lbl_QuoteCurrency
        Me.lblDescription.Text = MYLanguage.Lbl_Description
        Me.btnSave.Text = MYLanguage.Btn_Save
        Me.LblTitle.Text = MYLanguage.Hdr_CurrencyPair
        Me.Text = MYLanguage.Hdr_CurrencyPair
        Me.grpCurrencyPairInfo.Text = MYLanguage.Hdr_CurrencyPairInfo

        Me.btnSave.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)
        Me.cmbBaseCurrency.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_BaseCurrency, MYLanguage.Stc_BaseCurrency)
        Me.cmbQuoteCurrency.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_QuoteCurrency, MYLanguage.Stc_QuoteCurrency)
        Me.txtDescription.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Description, MYLanguage.Stc_Description)

    End Sub
#End Region

#Region "Combo control"

    Private Sub ComboControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)

        Try
            ' Ellipsis loads the full list, with no key filter, before opening the popup.
            If (e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis) Then
                LoadCMB(sender) ' w/o value
                sender.ShowPopup()
            ElseIf (e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Plus) Then
                'Call a function here for Add Mode
                Select Case UCase(sender.Name)
                    Case "CMBBASECURRENCY"
                        ' Both combos open the same new-currency wizard.
                        AutoWizard.ShowNewRecord("IaaAAACurrencySdf")
                    Case "CMBQUOTECURRENCY"
                        AutoWizard.ShowNewRecord("IaaAAACurrencySdf")
                End Select
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try

    End Sub

    Private Sub ComboControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)

        Try
            ' Raised for typed text not in the list; the list is reloaded, filtered by that text,
            ' and shown again.
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try

    End Sub

    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing)
        Try
            ' Upper-casing makes the name match case-insensitive; any other control name loads
            ' nothing.
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBBASECURRENCY"
                    ModClientUtility.QuickCMBLoad("CURRENCYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBQUOTECURRENCY"
                    ModClientUtility.QuickCMBLoad("CURRENCYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub

#End Region

#Region " Private Methods"

    Private Sub BtnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.Click
        Try
            Dim v_sErrMsg As String = ""

            ' Nothing is saved unless the validation provider passes.
            If Me.dvpCurrencyPair.Validate() Then
                ' An empty key means a new record, so the duplicate check runs first.
                If m_sCcyPair = "" Then

                    ' Validate Record
                    If CcyPairValidation(Me.cmbBaseCurrency.EditValue, Me.cmbQuoteCurrency.EditValue, v_sErrMsg) Then

                        ' Add new record.
                        DTCcyPair = New aaAAACurrencyPairSdfDataTable
                        ' A fresh table means only the new row is sent to the service.
                        Dim DRCcyPair As aaAAACurrencyPairSdfRow = DTCcyPair.NewaaAAACurrencyPairSdfRow

                        ' The key comes from the label set by Cmb_EditValueChanged, so both combos
                        ' must already be chosen.
                        DRCcyPair.qCurrencyPair = Trim(lblCurrencyPair.Text)
                        DRCcyPair.CurrencyName = txtDescription.Text
                        DRCcyPair.KeyInDate = FendarenServices.UtilityService.g_dtSysNow()
                        DRCcyPair.KeyInBy = SecurityManager.CurrentUser.U_ID

                        DTCcyPair.Rows.Add(DRCcyPair)
                        Call SDFRateRefService.UpdateCurrencyPairSdf(DTCcyPair)

                    Else
                        ' Exit Sub keeps the form open and skips the saved message.
                        MessageBox.Show(v_sErrMsg, MYLanguage.Hdr_Validation, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If

                Else

                    ' Update existing record
                    DTCcyPair(0).CurrencyName = txtDescription.Text
                    DTCcyPair(0).KeyInDate = FendarenServices.UtilityService.g_dtSysNow()
                    DTCcyPair(0).KeyInBy = SecurityManager.CurrentUser.U_ID
                    Call SDFRateRefService.UpdateCurrencyPairSdf(DTCcyPair)

                End If

                ' Both the insert and the update paths end here and close the form.
                MessageBox.Show(MYLanguage.Str_RecordSaved, MYLanguage.Hdr_RecordSaved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()

            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub

    Private Sub Cmb_EditValueChanged(sender As Object, e As EventArgs) Handles cmbBaseCurrency.EditValueChanged, cmbQuoteCurrency.EditValueChanged
        Try
            ' Both empty happens during a reset. For example, clearing base and then quote fires
            ' with ("", "ABC"), which passes, and then ("", ""), which exits here without a second
            ' error.
            If (Me.cmbBaseCurrency.EditValue = "" And Me.cmbQuoteCurrency.EditValue = "") Then Exit Sub
            ' Choosing "ABC" for both shows the error and clears every field.
            If (Me.cmbBaseCurrency.EditValue = Me.cmbQuoteCurrency.EditValue) Then
                MessageBox.Show(MYLanguage.Str_CurrPairValidation, MYLanguage.Hdr_Validation, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.cmbBaseCurrency.EditValue = ""
                Me.cmbQuoteCurrency.EditValue = ""
                Me.lblCurrencyPair.Text = ""
                Me.txtDescription.Text = ""
                Exit Sub
            End If

            ' The label is built only when both are set; for example, "ABC" and "XYZ" give
            ' "ABC/XYZ".
            If (Me.cmbBaseCurrency.EditValue <> "" And Me.cmbQuoteCurrency.EditValue <> "") Then
                Me.lblCurrencyPair.Text = (Me.cmbBaseCurrency.EditValue) & "/" & (Me.cmbQuoteCurrency.EditValue)
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub


#End Region

#Region " Public Methods"

    Public Sub Init()
        Try
            If (m_sCcyPair = "") Then

                ' Add mode: empties every input and removes any leftover validation marks.
                Me.cmbBaseCurrency.SetMyValue("")
                Me.cmbQuoteCurrency.SetMyValue("")
                Me.txtDescription.Text = ""
                Me.lblCurrencyPair.Text = ""

                For Each Obj As Object In objValidate
                    Me.dvpCurrencyPair.RemoveControlError(Obj)
                Next

            Else

                ' Edit mode: after loading, the combos are locked so the stored pair key cannot be
                ' changed.
                LoadCcyPair()

                Me.cmbBaseCurrency.Enabled = False
                Me.cmbQuoteCurrency.Enabled = False

            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub

    Sub LoadCcyPair()
        DTCcyPair = FendarenServices.SDFRateRefService.GetCurrencyPairDetails(m_sCcyPair)

        ' Controls are filled only when exactly one row comes back; otherwise they keep their
        ' current values.
        If DTCcyPair.Rows.Count = 1 Then
            Me.lblCurrencyPair.Text = DTCcyPair(0).qCurrencyPair

            ' The key is split on "/": part 0 goes to the base combo and part 1 to the quote
            ' combo.
            Dim CcyArr() As String = Split(DTCcyPair(0).qCurrencyPair, "/")
            Me.cmbBaseCurrency.SetMyValue(CcyArr(0))
            Me.cmbQuoteCurrency.SetMyValue(CcyArr(1))
            txtDescription.Text = DTCcyPair(0).CurrencyName

        End If
    End Sub

    Private Function CcyPairValidation(ByVal v_sBaseCurr As String, ByVal v_sQuoteCurr As String,
                                       ByRef v_sErrMsg As String) As Boolean
        ' This local table hides the field, so the lookup leaves the form's loaded data untouched.
        Dim DTCcyPair As New aaAAACurrencyPairSdfDataTable
        DTCcyPair = FendarenServices.SDFRateRefService.GetCurrencyPairDetails(v_sBaseCurr & "/" & v_sQuoteCurr)

        ' Any returned row means the pair exists. The message receives both currencies and a CR LF
        ' line break as format arguments.
        If DTCcyPair.Rows.Count > 0 Then
            ' Found
            CcyPairValidation = False
            v_sErrMsg = String.Format(MYLanguage.Str_ValidateCcyPair, Me.cmbBaseCurrency.EditValue, Me.cmbQuoteCurrency.EditValue, Chr(13) & Chr(10))
            Exit Function
        End If

        ' No existing row was found, so the insert may go ahead.
        Return True
    End Function


#End Region


End Class
