' Provides a data-entry control for recording a rent against a property parcel. Lookup combos for
' fund, property, parcel, deposit type, tenant and counterparty are filled on demand from service
' lists. Choosing a parcel pulls in its stored area and rent figures. The rent-per-square-foot and
' gross-rent boxes recompute each other through their change handlers, with m_bSyncingRent
' stopping the echo. Saving validates the form, sends the entered values to the transaction
' service in one call, and clears the form on success.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports FendarenServiceRef

Public Class UcRProRentParcel

    ' True while one rent handler is writing the other rent field.
    Private m_bSyncingRent As Boolean


    ''' <summary>
    ''' Blanks every input so a new rent can be entered. Clearing TxtRentPerSF and TxtGrossRent
    ''' still fires their change handlers, but their empty-text checks make them skip the
    ''' calculation.
    ''' </summary>
    Private Sub Initial()
        With Me
            CmbFundCode.SetMyValue("")
            CmbStockCode.SetMyValue("")
            CmbParcelCode.SetMyValue("")
            TxtLettableArea.Text = ""
            TxtRentPerSF.Text = ""
            TxtGrossRent.Text = ""
            TxtRentPeriod.Text = ""
            dtStartDate.Text = ""
            TxtRentFreePeriod.Text = ""
            TxtRentDeposit.Text = ""
            TxtOtherDeposit.Text = ""
            CmbRentDepositType.Text = ""
            CmbTenant.Text = ""
            CmbCP.Text = ""
            TxtRemark.Text = ""

        End With
    End Sub

    ''' <summary>
    ''' Fills captions and hover tips from the MYLanguage string set. Each SuperTip is built from a
    ''' title string (Stt_) and a content string (Stc_).
    ''' </summary>
    Private Sub ApplyUIText()
        BtnSave.Text = MYLanguage.Btn_SaveOrder


        GrpRentInformation.Text = MYLanguage.Hdr_RentInformation
        lblPropertyCode.Text = MYLanguage.Lbl_PropertyCode
        lblParcelCode.Text = MYLanguage.Lbl_ParcelCode
        lblRentPerSF.Text = MYLanguage.Lbl_RentPerSF
        lblGrossRent.Text = MYLanguage.Lbl_GrossRent
        lblLettableArea.Text = MYLanguage.Lbl_LettableArea
        lblRentPeriod.Text = MYLanguage.Lbl_RentPeriod
        lblStartDate.Text = MYLanguage.Lbl_AgreementStartDate
        lblRentFreePeriod.Text = MYLanguage.Lbl_RentFreePeriod
        lblRentDeposit.Text = MYLanguage.Lbl_RentDeposit
        lblOtherDeposit.Text = MYLanguage.Lbl_OtherDeposit
        lblRentDepositType.Text = MYLanguage.Lbl_RentDepositType
        lblTenant.Text = MYLanguage.Lbl_Tenant
        lblCP.Text = MYLanguage.Lbl_CounterParty
        lblRemark.Text = MYLanguage.Lbl_Remarks
        '------------------------------------------------------------------------------------------------------
        BtnSave.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_SaveOrder)

        CmbStockCode.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_PropertyCode, MYLanguage.Stc_PropertyCode)
        CmbParcelCode.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_ParcelCode, MYLanguage.Stc_ParcelCode)
        TxtRentPerSF.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_RentPerSF, MYLanguage.Stc_RentPerSF)
        TxtGrossRent.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_GrossRent, MYLanguage.Stc_GrossRent)
        TxtRentPeriod.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_RentPeriod, MYLanguage.Stc_RentPeriod)
        dtStartDate.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_AgreementStartDate, MYLanguage.Stc_AgreementStartDate)
        TxtRentFreePeriod.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_RentFreePeriod, MYLanguage.Stc_RentFreePeriod)
        TxtRentDeposit.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_RentDeposit, MYLanguage.Stc_RentDeposit)
        TxtOtherDeposit.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_OtherDeposit, MYLanguage.Stc_OtherDeposit)
        CmbRentDepositType.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_RentDepositType, MYLanguage.Stc_RentDepositType)
        CmbTenant.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Tenant, MYLanguage.Stc_Tenant)
        CmbCP.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_CounterParty, MYLanguage.Stc_CounterParty)
        TxtRemark.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Remarks, MYLanguage.Stc_Remarks)
    End Sub
    ''' <summary>
    ''' Texts are applied and fields cleared before the combo handlers are attached.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ApplyUIText()
        Initial()
        ' Each lookup combo shares the same three handlers, so any combo added here must also have
        ' a matching name case in LoadCMB.
        AddHandler CmbFundCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbFundCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbFundCode.Spin, AddressOf CmbControl_Spin
        AddHandler CmbStockCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbStockCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbStockCode.Spin, AddressOf CmbControl_Spin
        AddHandler CmbParcelCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbParcelCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbParcelCode.Spin, AddressOf CmbControl_Spin
        AddHandler CmbRentDepositType.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbRentDepositType.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbRentDepositType.Spin, AddressOf CmbControl_Spin
        AddHandler CmbTenant.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbTenant.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbTenant.Spin, AddressOf CmbControl_Spin
        AddHandler CmbCP.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbCP.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbCP.Spin, AddressOf CmbControl_Spin

    End Sub

    ''' <summary>
    ''' Chooses the data source by the control's upper-cased name, so renaming a combo silently
    ''' stops it loading. A name with no case leaves the list unchanged. v_sKey is passed through to
    ''' QuickCMBLoad as the typed filter text.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        Try

            Select Case UCase(v_ObjCmb.Name)
                Case "CMBSTOCKCODE"
                    ModClientUtility.QuickCMBLoad("PROSTOCKSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBPARCELCODE"
                    ' The parcel list depends on the property already chosen: it is fetched by
                    ' CmbStockCode's current text and does not use v_sKey. Its columns and headers
                    ' are given as pipe-separated lists.
                    Dim tablelist As New FendarenServiceRef.RS_RadarProperty.dsProProFo.aaProParcelPdfDataTable
                    tablelist = FendarenServices.RadarPropertyService.GetaaProParcelSdfByStockCode(CmbStockCode.Text)
                    ModClientUtility.SetCMB(v_ObjCmb, tablelist, "qParcelCode|qParcelType", "Parcel Code|Parcel Type", "0|0", 0, 0)

                Case "CMBRENTDEPOSITTYPE"
                    ModClientUtility.QuickCMBLoad("RENTDEPOSITTYPE", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBTENANT"
                    ModClientUtility.QuickCMBLoad("CP_TENANT", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBCP"
                    ModClientUtility.QuickCMBLoad("CP_BROKER_FI", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBFUNDCODE"
                    ModClientUtility.QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

            End Select

        Catch ex As Exception
            ' The return value of the "PresentationPolicy" handling decides whether the exception
            ' is rethrown or swallowed here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub
    ''' <summary>
    ''' Reloads the list each time the ellipsis button is pressed, so the popup shows current data.
    ''' Other buttons are ignored. sender is late-bound and passed to LoadCMB, so every combo wired
    ''' to this handler must be a LookUpEdit.
    ''' </summary>
    Private Sub CmbControl_ButtonPressed(sender As Object, e As ButtonPressedEventArgs)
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

    Private Sub CmbControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' Comparing with Nothing treats Nothing as an empty string, so an empty entry skips
            ' the reload. Typed text reloads the list filtered by that text and opens it.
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
    ''' Marking the spin as handled stops the mouse wheel and Up/Down keys from stepping through
    ''' list values.
    ''' </summary>
    Private Sub CmbControl_Spin(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.SpinEventArgs)
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Runs after a parcel is chosen and fills area and rent from the parcel's stored data, using
    ''' the first row returned. If no row matches, the three fields keep their values.
    ''' </summary>
    Private Sub CmbParcelCode_Validated(sender As Object, e As EventArgs) Handles CmbParcelCode.Validated
        Try
            Dim dtaaProParcelpdf As New FendarenServiceRef.RS_RadarProperty.dsProProFo.aaProParcelPdfDataTable
            dtaaProParcelpdf = FendarenServices.RadarPropertyService.GetaaProParcelSdfByStockCode_ParcelCode(CmbStockCode.text, CmbParcelCode.text)
            If dtaaProParcelpdf.Rows.Count > 0 Then
                ' The area must be set first, because the next two assignments fire handlers that
                ' multiply or divide by TxtLettableArea. Setting TxtRentPerSF computes gross rent.
                ' Setting TxtGrossRent then overwrites that value and recomputes rent per square
                ' foot from it. For example, an area of 1000 and a stored gross rent of 2500 leave
                ' the rent per square foot at 2.5.
                TxtLettableArea.Text = dtaaProParcelpdf(0).LettableArea
                TxtRentPerSF.Text = dtaaProParcelpdf(0).RentPerSF
                TxtGrossRent.Text = dtaaProParcelpdf(0).GrossRent
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Setting TxtGrossRent here fires TxtGrossRent_EditValueChanged, which does not write
    ''' TxtRentPerSF back while this update runs. For example, an area of 1200 and a rent of 3.5 per
    ''' square foot give a gross rent of 4200.
    ''' </summary>
    Private Sub TxtRentPerSF_EditValueChanged(sender As Object, e As EventArgs) Handles TxtRentPerSF.EditValueChanged
        Try
            If TxtRentPerSF.Text <> "" AndAlso Not m_bSyncingRent Then
                m_bSyncingRent = True
                Try
                    ' The text values are converted to numbers for the multiplication, and the
                    ' result is converted back to text. A non-numeric area throws and is handled
                    ' by the exception policy.
                    TxtGrossRent.Text = Math.Round(TxtLettableArea.Text * TxtRentPerSF.Text, 6, MidpointRounding.AwayFromZero)
                Finally
                    m_bSyncingRent = False
                End Try
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
        
    End Sub

    ''' <summary>
    ''' Reverse of the rent-per-square-foot handler: gross rent divided by area, rounded to 6
    ''' decimals with halves away from zero. For example, a gross rent of 1000 over an area of 3
    ''' gives 333.333333. The m_bSyncingRent flag keeps the resulting rent-per-square-foot change
    ''' from recomputing gross rent.
    ''' </summary>
    Private Sub TxtGrossRent_EditValueChanged(sender As Object, e As EventArgs) Handles TxtGrossRent.EditValueChanged
        Try
            If TxtGrossRent.Text <> "" AndAlso Not m_bSyncingRent Then
                m_bSyncingRent = True
                Try
                    TxtRentPerSF.Text = Math.Round(TxtGrossRent.Text / TxtLettableArea.Text, 6, MidpointRounding.AwayFromZero)
                Finally
                    m_bSyncingRent = False
                End Try
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try
            ' Nothing is sent unless all validation rules on dvpRent pass.
            If dvpRent.Validate Then
                Dim v_smsg As String = ""
                ' v_smsg starts empty and is the text shown in the error box when PropDeal returns
                ' False. The start date goes in both as text and as a DateTime.
                If FendarenServices.TransactionService.PropDeal(CmbFundCode.Text, CmbStockCode.Text, CmbParcelCode.Text, "PR", dtStartDate.Text, "True", TxtRentPerSF.Text, TxtGrossRent.Text, dtStartDate.DateTime, TxtRentPeriod.Text, TxtRentFreePeriod.Text, TxtRentDeposit.Text, CmbRentDepositType.Text, TxtOtherDeposit.Text, CmbTenant.Text, v_smsg, dtStartDate.DateTime, CmbCP.Text, 1, 0, 0, 0, dtStartDate.DateTime, 0, TxtRemark.Text) Then
                    MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Save, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' Clearing after a successful save stops the same rent from being submitted
                    ' twice by accident.
                    Initial()
                Else
                    MessageBox.Show(v_smsg, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

End Class
