' Lets a user create or edit a custodian fee record, keyed by counterparty, fund and country,
' holding a settlement currency and buy and sell transaction fees. The caller passes the keys
' through the Set methods before the form loads. An empty counterparty code opens a blank form for
' a new record; otherwise Load fetches the matching row into DT and fills the editors. Each lookup
' combo loads its list on demand through LoadCMB. Save either rewrites the record for every active
' fund inside one transaction, inserts a single new record after a duplicate check, or updates the
' row fetched at load.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports FendarenControls
Imports FendarenServiceRef

Public Class FormCustodianSDF
    ''' <summary>
    ''' Together with the next two fields, these are the keys of the record to edit; they must be
    ''' set before Load runs, and an empty counterparty code means the form is adding a new record.
    ''' </summary>
    Private m_strCPCode As String = ""
    Private m_strFundCode As String = ""
    Private m_strCountry As String = ""
    ''' <summary>
    ''' Shared by Load and the single-fund save path: the edit path writes back into the row fetched
    ''' here, and the add path appends its new row to the table returned by the duplicate check.
    ''' </summary>
    Private DT As New FendarenServiceRef.RS_SDFCP.dsSDFCP.aaAAACustodianSdfDataTable

    ''' <summary>
    ''' All four lookup combos share one ellipsis handler and one typed-text handler, which tell the
    ''' combos apart by control name in LoadCMB.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ChkAllFund.Text = MYLanguage.Str_ApplyToAllFund
        LblTitle.Text = MYLanguage.Str_CustodianSDF
        AddHandler CmbCounterPartyCode.ButtonPressed, AddressOf ComboControl_ButtonPressed
        AddHandler CmbFundCode.ButtonPressed, AddressOf ComboControl_ButtonPressed
        AddHandler CmbCountryID.ButtonPressed, AddressOf ComboControl_ButtonPressed
        AddHandler CmbSettleCurrency.ButtonPressed, AddressOf ComboControl_ButtonPressed
        AddHandler CmbCounterPartyCode.ProcessNewValue, AddressOf ComboControl_ProcessNewValue
        AddHandler CmbFundCode.ProcessNewValue, AddressOf ComboControl_ProcessNewValue
        AddHandler CmbCountryID.ProcessNewValue, AddressOf ComboControl_ProcessNewValue
        AddHandler CmbSettleCurrency.ProcessNewValue, AddressOf ComboControl_ProcessNewValue
    End Sub

#Region "-ComBoBox-"
    Private Sub ComboControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        ' The exception policy returns True when the exception should be rethrown; otherwise it
        ' has been handled and the form carries on.
        Try
            If e.Button.Kind = ButtonPredefines.Ellipsis Then
                LoadCMB(sender)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub ComboControl_ProcessNewValue(ByVal sender As Object, ByVal e As ProcessNewValueEventArgs)
        Try
            ' The sender is typed as Object, so Text and ShowPopup bind at run time. In Visual
            ' Basic a string equals Nothing when it is empty, so this test passes only when the
            ' user has typed something, which is then used as the filter key.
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
    ''' Picks a lookup key from the upper-cased control name, so casing in the designer does not
    ''' matter. For example, "CmbFundCode" becomes "CMBFUNDCODE" and loads the "FUNDSDF" list. A
    ''' missing key loads the list unfiltered, and a name that matches no case loads nothing.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing)
        Try
            Select Case UCase(v_ObjCmb.Name)
                Case Is = "CMBCOUNTRYID"
                    QuickCMBLoad("COUNTRYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case Is = "CMBFUNDCODE"
                    QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case Is = "CMBCOUNTERPARTYCODE"
                    QuickCMBLoad("BROKERSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case Is = "CMBSETTLECURRENCY"
                    QuickCMBLoad("CURRENCYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case Is = "CMBSETTLECODE"
                    QuickCMBLoad("SETTCODESDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case Else


            End Select


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
#End Region

    Public Sub SetCPCode(ByVal v_strCPCode As String)
        Try
            m_strCPCode = v_strCPCode
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Public Sub SetFundCode(ByVal v_strFundCode As String)
        Try
            m_strFundCode = v_strFundCode
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Public Sub SetCountryID(ByVal v_strCountryID As String)
        Try
            m_strCountry = v_strCountryID
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub FormCustodianSDF_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            ' Skipped in add mode, so the editors stay empty. When no row matches the three keys,
            ' the editors also stay empty.
            If m_strCPCode <> "" Then
                DT = FendarenServices.SDFCPService.GetCustodianFeeByCP_FC_CID(m_strCPCode, m_strFundCode, m_strCountry)
                If DT.Rows.Count > 0 Then
                    ' SetMyValue is used for the combos so they show the stored codes; the two fee
                    ' boxes take the values as text.
                    CmbCounterPartyCode.SetMyValue(DT(0).qCPCode.ToString)
                    CmbFundCode.SetMyValue(DT(0).qFundCode.ToString)
                    CmbCountryID.SetMyValue(DT(0).qCountryID.ToString)
                    CmbSettleCurrency.SetMyValue(DT(0).SettCurrency.ToString)
                    txtTranFee.EditValue = DT(0).TranFee.ToString
                    txtSellTranFee.EditValue = DT(0).SellTranFee.ToString
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            If dvpCustodian.Validate Then
                If MessageBox.Show("Confirm Save Custodian?", "Save", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub
                ' With the all-funds box checked, the fund combo is ignored, because one row is
                ' written for each active fund.
                If ChkAllFund.Checked Then
                    ' Both the delete and the inserts run in one transaction scope, so a failure
                    ' part way leaves the earlier records in place.
                    Using trans As New Transactions.TransactionScope
                        Try
                            Dim DsFund As New DataSet
                            Dim DtFund As New DataTable
                            Dim strSQL As String

                            ' Only funds that are active and not shadow funds get a row.
                            strSQL = "SELECT qFundcode FROM aaAAAFundSdf WHERE Inactive = 0 AND ShadowFlag = 0"
                            DtFund = FendarenServices.CommonService.RunQuery(strSQL).Tables(0)

                            ' Every existing record for this counterparty and country is removed
                            ' first, so the set that is saved is exactly one row for each active
                            ' fund, whatever funds had rows before. For example, with three active
                            ' funds, three rows are written even if the pair had five rows before.
                            FendarenServices.SDFCPService.DeleteAllByCPCode_CountryID(CmbCounterPartyCode.EditValue.ToString, CmbCountryID.EditValue.ToString)

                            ' This local table hides the DT field, so the rows built here never
                            ' mix with the row fetched at load.
                            Dim DT As New FendarenServiceRef.RS_SDFCP.dsSDFCP.aaAAACustodianSdfDataTable
                            For i As Integer = 0 To DtFund.Rows.Count - 1
                                Dim row As FendarenServiceRef.RS_SDFCP.dsSDFCP.aaAAACustodianSdfRow = DT.NewaaAAACustodianSdfRow()

                                row.qCPCode = CmbCounterPartyCode.EditValue.ToString
                                row.qFundCode = DtFund(i)(0).ToString
                                row.qCountryID = CmbCountryID.EditValue.ToString
                                row.SettCurrency = Me.CmbSettleCurrency.EditValue.ToString
                                row.TranFee = txtTranFee.EditValue.ToString
                                row.SellTranFee = txtSellTranFee.EditValue.ToString
                                row.KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                                row.KeyInBy = SecurityManager.CurrentUser.U_ID
                                DT.Rows.Add(row)
                            Next

                            FendarenServices.SDFCPService.UpdateCustodian(DT)

                            ' The wording depends only on whether the form was opened with a
                            ' counterparty code, not on whether rows existed before.
                            If m_strCPCode = "" Then
                                MessageBox.Show("New Custodian Added For All Funds.", "Added", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Else
                                MessageBox.Show("Custodian's Changes Saved For All Funds.", "Saved", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            End If

                            Me.Close()
                            trans.Complete()
                        Catch ex As Exception
                            ' Disposing the scope without calling Complete rolls back the delete
                            ' and the inserts.
                            trans.Dispose()
                            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                                Throw
                            End If
                        End Try
                    End Using
                Else
                    ' In add mode the three keys are checked first, and a duplicate is reported
                    ' instead of saved.
                    If m_strCPCode = "" Then
                        DT = FendarenServices.SDFCPService.GetCustodianFeeByCP_FC_CID(CmbCounterPartyCode.EditValue.ToString, CmbFundCode.EditValue.ToString, CmbCountryID.EditValue.ToString)
                        If DT.Rows.Count > 0 Then
                            MessageBox.Show("Custodian Already Exist in the System.", "Record Found", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Else
                            ' The new row goes into the table just returned by the duplicate
                            ' check, which is empty at this point, so only this row is sent to the
                            ' service.
                            Dim DR As FendarenServiceRef.RS_SDFCP.dsSDFCP.aaAAACustodianSdfRow = DT.NewaaAAACustodianSdfRow
                            DR.qCPCode = CmbCounterPartyCode.EditValue.ToString
                            DR.qFundCode = CmbFundCode.EditValue.ToString
                            DR.qCountryID = CmbCountryID.EditValue.ToString
                            DR.SettCurrency = Me.CmbSettleCurrency.EditValue.ToString
                            DR.TranFee = txtTranFee.EditValue.ToString
                            DR.SellTranFee = txtSellTranFee.EditValue.ToString
                            DR.KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                            DR.KeyInBy = SecurityManager.CurrentUser.U_ID
                            DT.Rows.Add(DR)
                            FendarenServices.SDFCPService.UpdateCustodian(DT)
                            MessageBox.Show("New Custodian Added.", "Added", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Me.Close()
                        End If
                    Else
                        ' The edit path relies on the row fetched in Load. The key fields are
                        ' overwritten from the combos as well, so changing a key in the editor
                        ' changes the key of that same record.
                        DT(0).qCPCode = CmbCounterPartyCode.EditValue.ToString
                        DT(0).qFundCode = CmbFundCode.EditValue.ToString
                        DT(0).qCountryID = CmbCountryID.EditValue.ToString
                        DT(0).SettCurrency = Me.CmbSettleCurrency.EditValue.ToString
                        DT(0).TranFee = txtTranFee.EditValue.ToString
                        DT(0).SellTranFee = txtSellTranFee.EditValue.ToString
                        DT(0).KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                        DT(0).KeyInBy = SecurityManager.CurrentUser.U_ID
                        FendarenServices.SDFCPService.UpdateCustodian(DT)
                        MessageBox.Show("Custodian's Changes Saved.", "Saved", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Me.Close()
                    End If


                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Checking the box shows "-" in the fund combo and locks it, since the save then covers all
    ''' active funds. Unchecking it clears the combo so a single fund can be picked.
    ''' </summary>
    Private Sub CheckAllFunds_CheckedChanged(sender As Object, e As EventArgs) Handles ChkAllFund.CheckedChanged
        If ChkAllFund.Checked Then
            CmbFundCode.Enabled = False
            CmbFundCode.SetMyValue("-")
        Else
            CmbFundCode.Enabled = True
            CmbFundCode.SetMyValue("")
        End If
    End Sub


End Class
