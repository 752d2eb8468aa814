' Shows a dialog for entering or editing one counterparty's e-invoice details, stored in a typed
' table fetched through the portfolio service. The constructor wires five lookup combos to two
' shared handlers, then loads the row for the given code into the DT field and fills the controls
' from it. Those handlers call LoadCMB, which picks a lookup table and column layout by the
' combo's name. The save reads the controls back into DT, either into its loaded first row or into
' one new row, depending on M_bNewRecord. It then sends DT to UpdateEInvoiceCP, so the
' constructor's load must come before any save.
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_UtilityService

Public Class FormEInvoiceCP

    ''' <summary>
    ''' An empty code leaves M_bNewRecord True and skips the load, so every field stays blank except
    ''' the checked e-invoice box. For example, "C001" with a stored row fills the form in edit
    ''' mode. "C001" with no stored row gives a blank form in new-record mode that keeps "C001" as
    ''' the code.
    ''' </summary>
    Sub New(Optional ByVal v_sCPCode As String = "")
        Try
            ' This call is required by the designer.
            InitializeComponent()
            ' Runs right after InitializeComponent because the labels and button it sets only
            ' exist once the designer code has built them.
            ApplyUIText()
            ' Add any initialization after the InitializeComponent() call.
            AddHandler CmbMSIC.ProcessNewValue, AddressOf comboControl_ProcessNewValue
            AddHandler CmbMSIC.ButtonPressed, AddressOf comboControl_ButtonPressed

            AddHandler CmbStateCode.ProcessNewValue, AddressOf comboControl_ProcessNewValue
            AddHandler CmbStateCode.ButtonPressed, AddressOf comboControl_ButtonPressed

            AddHandler CmbCountryCode.ProcessNewValue, AddressOf comboControl_ProcessNewValue
            AddHandler CmbCountryCode.ButtonPressed, AddressOf comboControl_ButtonPressed

            AddHandler CmbCity.ProcessNewValue, AddressOf comboControl_ProcessNewValue
            AddHandler CmbCity.ButtonPressed, AddressOf comboControl_ButtonPressed

            AddHandler CmbIdentity.ProcessNewValue, AddressOf comboControl_ProcessNewValue
            AddHandler CmbIdentity.ButtonPressed, AddressOf comboControl_ButtonPressed

            ' The flag only turns False when a code is given. The load below can set it back to
            ' True when the service finds no row.
            If v_sCPCode <> "" Then
                M_bNewRecord = False
            End If

            ' Default for a blank form; the load below overwrites it from the stored flag.
            chkEinvoice.Checked = True

            If v_sCPCode <> "" Then
                txtCPCode.Text = v_sCPCode
                ' The code box is locked because the edit branch of the save never writes
                ' CounterPartyCode, so the loaded row keeps its key.
                txtCPCode.Enabled = False
            End If

            If M_bNewRecord = False Then
                ' The returned table replaces DT and is kept for the save, which edits its first
                ' row in place.
                DT = FendarenServices.RadarPortFolioService.GetEInvoiceCPByCPCode(v_sCPCode)
                If DT.Rows.Count > 0 Then
                    ' Only the first returned row is read; any further rows are left untouched.
                    txtCPCode.EditValue = DT(0).CounterPartyCode
                    txtCPName.EditValue = DT(0).CounterPartyName
                    TxtTINNo.EditValue = DT(0).TIN
                    txtRegNo.EditValue = DT(0).RegistrationNo
                    txtSSTNo.EditValue = DT(0).SSTNo
                    txtEmail.EditValue = DT(0).Email
                    txtTel.EditValue = DT(0).Tel
                    txtAddress.EditValue = DT(0).Address
                    CmbMSIC.SetMyValue(DT(0).MSICCode)
                    txtAddress2.EditValue = DT(0).Address1
                    txtAddress3.EditValue = DT(0).Address2
                    CmbStateCode.SetMyValue(DT(0).State)
                    CmbCountryCode.SetMyValue(DT(0).Country)
                    CmbCity.SetMyValue(DT(0).City)
                    txtPostCode.EditValue = DT(0).PostalCode
                    CmbIdentity.SetMyValue(DT(0).IdentityType)
                    TxtAccNo.EditValue = DT(0).qBankAccNo
                    ' The stored classification code is shown in the nature-of-business text box,
                    ' and the save writes it back from that box.
                    txtNatureBiz.EditValue = DT(0).ClassficationCode
                    ' The null test comes first because reading a typed DataSet property on a
                    ' DBNull column throws. Null gives unchecked, 1 gives checked, and any other
                    ' value, such as 0 or 2, gives unchecked.
                    If DT(0).IsNull("EinvoiceFlag") Then
                        chkEinvoice.Checked = False
                    ElseIf DT(0).EinvoiceFlag = 1 Then
                        chkEinvoice.Checked = True
                    Else
                        chkEinvoice.Checked = False
                    End If
                Else
                    ' No stored row exists for this code, so the save adds it as a new record.
                    M_bNewRecord = True
                    ' Keeps the passed code in the box so the new row is saved under it.
                    txtCPCode.EditValue = v_sCPCode
                    txtCPName.EditValue = ""
                    TxtTINNo.EditValue = ""
                    txtRegNo.EditValue = ""
                    txtSSTNo.EditValue = ""
                    txtEmail.EditValue = ""
                    txtTel.EditValue = ""
                    txtAddress.EditValue = ""
                    CmbMSIC.SetMyValue("")
                    txtAddress2.EditValue = ""
                    txtAddress3.EditValue = ""
                    CmbStateCode.SetMyValue("")
                    CmbCountryCode.SetMyValue("")
                    CmbCity.SetMyValue("")
                    txtPostCode.EditValue = ""
                    CmbIdentity.SetMyValue("")
                    TxtAccNo.EditValue = ""
                    chkEinvoice.Checked = True
                    txtNatureBiz.EditValue = ""
                End If
            End If

        Catch ex As Exception
            ' The exception is rethrown only when the "PresentationPolicy" handling asks for it.
            ' Otherwise it is swallowed, and the form opens with whatever fields were filled
            ' before the failure.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Every caption comes from the MYLanguage resources, so the labels follow the language set
    ''' there.
    ''' </summary>
    Private Sub ApplyUIText()
        LblCPCode.Text = MYLanguage.Lbl_CounterPartyCode
        LblCPName.Text = MYLanguage.Lbl_CounterPartyName
        LblTINNo.Text = MYLanguage.Lbl_TIN
        LblSSTNo.Text = MYLanguage.Lbl_SSTNo
        LblRegNo.Text = MYLanguage.Lbl_RegistrationNo
        LblEmail.Text = MYLanguage.Lbl_Email
        LblAddress.Text = MYLanguage.Lbl_Address
        LblTel.Text = MYLanguage.Lbl_Telephone
        LblMSIC.Text = MYLanguage.Lbl_MSICCode
        LblNatureofBusiness.Text = MYLanguage.Lbl_NatureofBusiness
        LblAddress2.Text = MYLanguage.Lbl_Address2
        LblAddress3.Text = MYLanguage.Lbl_Address3
        LblStateCode.Text = MYLanguage.Lbl_StateCode
        LblCountryCode.Text = MYLanguage.Lbl_CountryID
        LblPostCode.Text = MYLanguage.Lbl_Postcode
        LblCity.Text = MYLanguage.Lbl_City
        LblIdentity.Text = MYLanguage.Lbl_IdentityType
        LblAccNo.Text = MYLanguage.Lbl_AccNo
        LblEinvoice.Text = MYLanguage.Lbl_Einvoice
        Me.Text = MYLanguage.Hdr_EInvoiceCP
        BtnSave.Text = MYLanguage.Btn_Save
    End Sub

    ''' <summary>
    ''' True unless the constructor receives a code with a stored row. This decides whether the save edits the loaded
    ''' row or adds a new one.
    ''' </summary>
    Dim M_bNewRecord As Boolean = True
    ''' <summary>
    ''' DT holds either the rows loaded by the constructor or the single row built by the save, and
    ''' the whole table is what the save sends.
    ''' </summary>
    Dim DT As New FendarenServiceRef.RS_RadarPortFolio.DsProGenGST.aaAAAEInvoiceCounterPartySdfDataTable

#Region "Combo Control"

    ''' <summary>
    ''' Only the ellipsis button acts. It loads the full list, passing no key, and opens the popup.
    ''' The sender is late-bound, so ShowPopup is resolved at run time.
    ''' </summary>
    Private Sub comboControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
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
    ''' Typed text that is not in the list is passed to LoadCMB as the search key, then the popup
    ''' reopens with the filtered list. The comparison with Nothing treats it as an empty string, so
    ''' empty text does nothing.
    ''' </summary>
    Private Sub comboControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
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
    ''' Each Case fills three pipe-separated lists whose positions match: the columns to fetch,
    ''' their header captions and their widths. For CmbMSIC, column Code gets header "MSIC Code" at
    ''' width 100, and Description gets "Description" at width 150. The locals start as Nothing, so
    ''' Len returns 0 and the defaults always apply. A name that matches no Case loads nothing.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing)
        Try
            Dim DTCMB As New dsSDFGeneral.GeneralLookUpDataTable
            Dim Selection As String
            Dim Fields As String
            Dim FieldsW As String
            Dim DTCmb1 As New DataTable


            ' Upper-casing lets "CmbMSIC" match "CMBMSIC" whatever case the control name uses.
            Select Case UCase(v_ObjCmb.Name)

                Case "CMBMSIC"
                    If Len(Selection) = 0 Then Selection = "Code|Description"
                    If Len(Fields) = 0 Then Fields = "MSIC Code|Description"
                    If Len(FieldsW) = 0 Then FieldsW = "100|150"

                    ' The key is Nothing when the ellipsis is pressed and the typed text when it
                    ' comes from ProcessNewValue. The type filter keeps only MSIC rows of the
                    ' shared table.
                    DTCMB = FendarenServices.UtilityService.GetLookUpData(Selection, "aaAAAEInvoiceSdf", v_sKey, " Type='MSICCode'", Nothing, Nothing)
                    SetCMB(v_ObjCmb, DTCMB, Selection, Fields, FieldsW, 0, 0)

                Case "CMBCLASSIFICATION"
                    If Len(Selection) = 0 Then Selection = "Code|Description"
                    If Len(Fields) = 0 Then Fields = "Classification Code|Description"
                    If Len(FieldsW) = 0 Then FieldsW = "100|150"

                    DTCMB = FendarenServices.UtilityService.GetLookUpData(Selection, "aaAAAEInvoiceSdf", v_sKey, " Type='Classification'", Nothing, Nothing)
                    SetCMB(v_ObjCmb, DTCMB, Selection, Fields, FieldsW, 0, 0)

                Case "CMBTAXTYPE"
                    If Len(Selection) = 0 Then Selection = "Code|Description"
                    If Len(Fields) = 0 Then Fields = "Tax Type|Description"
                    If Len(FieldsW) = 0 Then FieldsW = "100|150"

                    DTCMB = FendarenServices.UtilityService.GetLookUpData(Selection, "aaAAAEInvoiceSdf", v_sKey, " Type='TaxType'", Nothing, Nothing)
                    SetCMB(v_ObjCmb, DTCMB, Selection, Fields, FieldsW, 0, 0)

                Case "CMBSTATECODE"
                    If Len(Selection) = 0 Then Selection = "Code|Description"
                    If Len(Fields) = 0 Then Fields = "State Code|State Name"
                    If Len(FieldsW) = 0 Then FieldsW = "100|150"

                    DTCMB = FendarenServices.UtilityService.GetLookUpData(Selection, "aaAAAEInvoiceSdf", v_sKey, " Type='EIVState'", Nothing, Nothing)
                    SetCMB(v_ObjCmb, DTCMB, Selection, Fields, FieldsW, 0, 0)

                Case "CMBCOUNTRYCODE"
                    If Len(Selection) = 0 Then Selection = "Code|Description"
                    If Len(Fields) = 0 Then Fields = "Country Code|Country Name"
                    If Len(FieldsW) = 0 Then FieldsW = "100|150"

                    DTCMB = FendarenServices.UtilityService.GetLookUpData(Selection, "aaAAAEInvoiceSdf", v_sKey, " Type='EIVCountry'", Nothing, Nothing)
                    SetCMB(v_ObjCmb, DTCMB, Selection, Fields, FieldsW, 0, 0)

                ' The city lookup reads its own table and ID/name columns with an empty filter,
                ' unlike the other combos, which share one table split by Type.
                Case "CMBCITY"
                    If Len(Selection) = 0 Then Selection = "qCityID|CityName"
                    If Len(Fields) = 0 Then Fields = "City ID|City Name"
                    If Len(FieldsW) = 0 Then FieldsW = "100|150"

                    DTCMB = FendarenServices.UtilityService.GetLookUpData(Selection, "aaAAACitySdf", v_sKey, "", Nothing, Nothing)
                    SetCMB(v_ObjCmb, DTCMB, Selection, Fields, FieldsW, 0, 0)

                Case "CMBIDENTITY"
                    If Len(Selection) = 0 Then Selection = "Code|Description"
                    If Len(Fields) = 0 Then Fields = "Identity|Description"
                    If Len(FieldsW) = 0 Then FieldsW = "100|150"

                    DTCMB = FendarenServices.UtilityService.GetLookUpData(Selection, "aaAAAEInvoiceSdf", v_sKey, " Type='IdentityType'", Nothing, Nothing)
                    SetCMB(v_ObjCmb, DTCMB, Selection, Fields, FieldsW, 0, 0)

            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Nothing happens unless validation passes. After a successful update the form closes.
    ''' </summary>
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try
            If DxValidationProvider1.Validate Then

                If M_bNewRecord = False Then
                    ' An EditValue of Nothing is stored as an empty string, so blank controls
                    ' never write DBNull into these columns.
                    DT(0).CounterPartyName = If(txtCPName.EditValue IsNot Nothing, txtCPName.EditValue.ToString, "")
                    DT(0).TIN = If(TxtTINNo.EditValue IsNot Nothing, TxtTINNo.EditValue.ToString, "")
                    DT(0).RegistrationNo = If(txtRegNo.EditValue IsNot Nothing, txtRegNo.EditValue.ToString, "")
                    DT(0).SSTNo = If(txtSSTNo.EditValue IsNot Nothing, txtSSTNo.EditValue.ToString, "")
                    DT(0).Address = If(txtAddress.EditValue IsNot Nothing, txtAddress.EditValue.ToString, "")
                    DT(0).Tel = If(txtTel.EditValue IsNot Nothing, txtTel.EditValue.ToString, "")
                    DT(0).Email = If(txtEmail.EditValue IsNot Nothing, txtEmail.EditValue.ToString, "")
                    DT(0).MSICCode = If(CmbMSIC.EditValue IsNot Nothing, CmbMSIC.EditValue.ToString, "")
                    DT(0).ClassficationCode = If(txtNatureBiz.EditValue IsNot Nothing, txtNatureBiz.EditValue.ToString, "")
                    ' The form has no tax type control, so the column is always saved blank.
                    DT(0).TaxType = ""
                    DT(0).Address1 = If(txtAddress2.EditValue IsNot Nothing, txtAddress2.EditValue.ToString, "")
                    DT(0).Address2 = If(txtAddress3.EditValue IsNot Nothing, txtAddress3.EditValue.ToString, "")
                    DT(0).PostalCode = If(txtPostCode.EditValue IsNot Nothing, txtPostCode.EditValue.ToString, "")
                    DT(0).State = If(CmbStateCode.EditValue IsNot Nothing, CmbStateCode.EditValue.ToString, "")
                    DT(0).Country = If(CmbCountryCode.EditValue IsNot Nothing, CmbCountryCode.EditValue.ToString, "")
                    DT(0).City = If(CmbCity.EditValue IsNot Nothing, CmbCity.EditValue.ToString, "")
                    DT(0).IdentityType = If(CmbIdentity.EditValue IsNot Nothing, CmbIdentity.EditValue.ToString, "")
                    DT(0).qBankAccNo = If(TxtAccNo.EditValue IsNot Nothing, TxtAccNo.EditValue.ToString, "")
                    ' The time comes from the service function rather than the local clock, and
                    ' both branches stamp the same pair.
                    DT(0).KeyInDate = FendarenServices.UtilityService.g_dtSysNow()
                    DT(0).KeyInBy = SecurityManager.CurrentUser.U_ID

                    ' Writes 1 or 0, matching how the constructor reads the flag back into the
                    ' check box.
                    If chkEinvoice.Checked Then
                        DT(0).EinvoiceFlag = 1
                    Else
                        DT(0).EinvoiceFlag = 0
                    End If

                Else
                    ' A row left from an earlier failed save is dropped so only one row is sent. The
                    ' table is cleared before the new row is made, because Clear drops the table's
                    ' records, a detached row's too.
                    DT.Clear()
                    ' The row takes the table's schema but is not part of the table until Rows.Add
                    ' below.
                    Dim NewRow As FendarenServiceRef.RS_RadarPortFolio.DsProGenGST.aaAAAEInvoiceCounterPartySdfRow = DT.NewaaAAAEInvoiceCounterPartySdfRow()
                    NewRow.CounterPartyCode = If(txtCPCode.EditValue IsNot Nothing, txtCPCode.EditValue.ToString, "")
                    NewRow.CounterPartyName = If(txtCPName.EditValue IsNot Nothing, txtCPName.EditValue.ToString, "")
                    NewRow.TIN = If(TxtTINNo.EditValue IsNot Nothing, TxtTINNo.EditValue.ToString, "")
                    NewRow.RegistrationNo = If(txtRegNo.EditValue IsNot Nothing, txtRegNo.EditValue.ToString, "")
                    NewRow.SSTNo = If(txtSSTNo.EditValue IsNot Nothing, txtSSTNo.EditValue.ToString, "")
                    NewRow.Address = If(txtAddress.EditValue IsNot Nothing, txtAddress.EditValue.ToString, "")
                    NewRow.Tel = If(txtTel.EditValue IsNot Nothing, txtTel.EditValue.ToString, "")
                    NewRow.Email = If(txtEmail.EditValue IsNot Nothing, txtEmail.EditValue.ToString, "")
                    NewRow.MSICCode = If(CmbMSIC.EditValue IsNot Nothing, CmbMSIC.EditValue.ToString, "")
                    NewRow.ClassficationCode = If(txtNatureBiz.EditValue IsNot Nothing, txtNatureBiz.EditValue.ToString, "")
                    NewRow.TaxType = ""
                    NewRow.Address1 = If(txtAddress2.EditValue IsNot Nothing, txtAddress2.EditValue.ToString, "")
                    NewRow.Address2 = If(txtAddress3.EditValue IsNot Nothing, txtAddress3.EditValue.ToString, "")
                    NewRow.PostalCode = If(txtPostCode.EditValue IsNot Nothing, txtPostCode.EditValue.ToString, "")
                    NewRow.State = If(CmbStateCode.EditValue IsNot Nothing, CmbStateCode.EditValue.ToString, "")
                    NewRow.Country = If(CmbCountryCode.EditValue IsNot Nothing, CmbCountryCode.EditValue.ToString, "")
                    NewRow.City = If(CmbCity.EditValue IsNot Nothing, CmbCity.EditValue.ToString, "")
                    NewRow.IdentityType = If(CmbIdentity.EditValue IsNot Nothing, CmbIdentity.EditValue.ToString, "")
                    NewRow.qBankAccNo = If(TxtAccNo.EditValue IsNot Nothing, TxtAccNo.EditValue.ToString, "")
                    NewRow.KeyInDate = FendarenServices.UtilityService.g_dtSysNow()
                    NewRow.KeyInBy = SecurityManager.CurrentUser.U_ID

                    If chkEinvoice.Checked Then
                        NewRow.EinvoiceFlag = 1
                    Else
                        NewRow.EinvoiceFlag = 0
                    End If

                    ' Added only after every column is set, so the table never holds a half-filled
                    ' row.
                    DT.Rows.Add(NewRow)
                End If

                ' The whole table is sent. If this call throws, the message and Close are skipped
                ' and the form stays open with the user's entries.
                FendarenServices.RadarPortFolioService.UpdateEInvoiceCP(DT)
                ' The same Stt_Save text is used for both the message and its caption.
                MessageBox.Show(MYLanguage.Stt_Save, MYLanguage.Stt_Save, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
