' Lists swap and forward-rate transactions for one fund and one trade date, loaded from the
' portfolio service. The form then either returns one chosen row to its caller in edit mode "E" or
' reverses the rows the user ticks. The constructor sets the mode and wires the fund lookup
' events. SetIRSType then sets the instrument prefix, the transaction codes and the hidden
' columns; without it the "IRS" defaults apply and no columns are hidden. btnList fills DTIRS,
' btnSelect copies the focused event into DT for the public GetIRSTrn to read once the form
' closes, and btnReverse posts the ticked rows.
Imports FendarenMultilingual
Imports FendarenServiceRef

Public Class FormIRSTrnListing

    ''' <summary>
    ''' Read once when the form is created; Initialize uses it as the default for all three date
    ''' pickers, including after a reversal.
    ''' </summary>
    Private dtBizDate As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)
    Private DTIRS As New RS_RadarPortFolio.DsProGenBo.pvBoAAAPositionTrnGetTrnMstExtDataTable
    Private DT As New DataTable
    Private sTrnMode As String
    Private sMasterID As String
    Private sEventID As String
    Private sIRSType As String = "IRS"
    ''' <summary>
    ''' Pipe-separated transaction codes sent to the listing service; only the CRS and FXS branches
    ''' of SetIRSType replace this default.
    ''' </summary>
    Private sTrnCode As String = "IO|II|IC"

    ''' <summary>
    ''' Unrecognised types change only the window caption and the column setup, leaving the title
    ''' label and code list as they were.
    ''' </summary>
    Public Sub SetIRSType(v_sIRSType As String)

        sIRSType = v_sIRSType
        Me.Text = sIRSType & " Transaction List"
        If sIRSType = "FRA" Then
            LblTitle.Text = "FRA Transaction List"
        ElseIf sIRSType = "IRS" Then
            LblTitle.Text = "IRS Transaction List"
        ElseIf sIRSType = "CRS" Then
            LblTitle.Text = "Currency IRS Transaction List"
            ' For example, a CRS list requests codes "XO|XI|XC" and prefix "CRS%".
            sTrnCode = "XO|XI|XC"
        ElseIf sIRSType = "FXS" Then
            LblTitle.Text = "Currency Swap Transaction List"
            sTrnCode = "XO|XC"
        End If
        HandleAppearance(sIRSType)

    End Sub

    ''' <summary>
    ''' The mode is stored before InitializeComponent; "E" hides the tick column, the reverse button
    ''' and the reversal group, while any other value hides the Select button.
    ''' </summary>
    Sub New(ByVal v_sTrnMode As String)

        ' This call is required by the designer.
        sTrnMode = v_sTrnMode
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ApplyUIText()
        ' Both handlers rebuild the fund lookup, either in full on a button press or filtered by
        ' the typed text.
        AddHandler cmbFundCode.ButtonPressed, AddressOf cmbControl_ButtonPressed
        AddHandler cmbFundCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        Initialize()
        If sTrnMode = "E" Then 'Edit
            gccSelect.Visible = False
            btnReverse.Visible = False
            gcRevDetails.Visible = False
        Else
            btnSelect.Visible = False
        End If

    End Sub

    Private Sub ApplyUIText()

        With MYLanguage

            gcRevDetails.Text = .Hdr_ReversalInformation
            lblFundCode.Text = .Lbl_FundCode
            lblTradeDate.Text = .Lbl_TradeDate
            lblRevAccDate.Text = .Lbl_AccountingDate
            lblRevDate.Text = .Lbl_ReversalDate

            gccFundCode.Caption = .Col_FundCode
            gccStockCode.Caption = .Col_StockCode
            gccTradeDate.Caption = .Col_TradeDate
            gccMaturityDate.Caption = .Col_MaturityDate
            gccLCD.Caption = .Col_LCD
            gccNCD.Caption = .Col_NCD
            gccFixedRate.Caption = .Col_FixRate
            gccFloatRate.Caption = .Col_FloatRate
            ' These captions are fixed text rather than entries from MYLanguage.
            gccLFloatRate.Caption = "Last Float Rate:"
            gccUFV.Caption = .Col_UnitFaceValue
            gccTrnCode.Caption = .Col_TranCode
            gccRemarks.Caption = .Col_Remarks
            gccSettCurr.Caption = .Col_SettleCurrency
            gccNetProceed.Caption = .Col_SCNetProceed
            gccEventID.Caption = .Col_EventTrxID
            gccMasterBuyID.Caption = .Col_MasterID
            gccSelect.Caption = .Col_Select
            gccCummFV.Caption = ""
            gccCRate.Caption = MYLanguage.Stt_SettleRate
            gccCSwapRate.Caption = MYLanguage.Col_SwapSettleRate
            gccTranProceed.Caption = "Swap Proceed"
            gccSwapPrincipal.Caption = MYLanguage.Col_SwapPrincipal
            gccDerType.Caption = MYLanguage.Str_DerivativeType
            gccFSTranPrice.Caption = "Tran Exchg Rate"
            gccFSRefPrice.Caption = "Maturity Exchg Rate"

            chkReverseAll.Text = MYLanguage.Str_ReverseAllRelTran

            btnList.Text = .Btn_ListOnly
            btnSelect.Text = .Btn_Select
            btnReverse.Text = .Btn_ReverseS

            cmbFundCode.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_FundCode, MYLanguage.Stc_FundCode)
            dtpTradeDate.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_TradeDate, MYLanguage.Stc_TradeDate)
            btnList.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_List, MYLanguage.Stc_List)
            btnReverse.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Reverse, MYLanguage.Stc_Reverse)
            btnSelect.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Col_Select, MYLanguage.Stc_IRSTranSelection)

        End With

    End Sub

    ''' <summary>
    ''' Resets the filters and clears the grid; runs from the constructor and after a successful
    ''' reversal so that reversed rows are not left on screen.
    ''' </summary>
    Private Sub Initialize()

        dtpTradeDate.DateTime = dtBizDate
        dtpRevAccDate.DateTime = dtBizDate
        dtpRevDate.DateTime = dtBizDate
        chkReverseAll.Checked = False
        LoadCMB(cmbFundCode)

        ' Matches the "All Fund" row that LoadCMB inserts when it loads without a key.
        cmbFundCode.Text = "%%"
        gcIRSTrn.DataSource = Nothing

    End Sub

    Private Sub GetIRSTrn()

        gcIRSTrn.DataSource = Nothing
        ' The trade date is passed as both range ends, so only one day is listed; the type gets a
        ' trailing "%", e.g. "FRA%".
        DTIRS = FendarenServices.RadarPortFolioService.GetIRSTrnListing(CStr(cmbFundCode.EditValue), sIRSType & "%", dtpTradeDate.DateTime, dtpTradeDate.DateTime, sTrnCode, False, "")

        If Not DTIRS.Columns.Contains("Select") Then
            DTIRS.Columns.Add("Select", GetType(Boolean))
            DTIRS.Columns("Select").DefaultValue = False
        End If
        ' The default is set before Add, so rows already loaded start with an empty description.
        If Not DTIRS.Columns.Contains("DerTypeDesc") Then
            Dim DerType As New DataColumn("DerTypeDesc", GetType(String))
            DerType.DefaultValue = ""
            DTIRS.Columns.Add(DerType)
        End If

        For iRowCount As Integer = 0 To DTIRS.Rows.Count - 1
            ' Maps derivative type codes to display text; any other code keeps the empty
            ' description.
            Select Case DTIRS(iRowCount)("DerType")
                Case "1"
                    DTIRS(iRowCount)("DerTypeDesc") = "Plain Vanilla IRS"
                Case "2"
                    DTIRS(iRowCount)("DerTypeDesc") = "Forward Rate Agreement"
                Case "3"
                    DTIRS(iRowCount)("DerTypeDesc") = "Fixed-for-Fixed CCIRS"
                Case "4"
                    DTIRS(iRowCount)("DerTypeDesc") = "Fixed-for-Float CCIRS"
                Case "5"
                    DTIRS(iRowCount)("DerTypeDesc") = "Float-for-Fixed CCIRS"
                Case "6"
                    DTIRS(iRowCount)("DerTypeDesc") = "Float-for-Float CCIRS"
                Case "FS"
                    DTIRS(iRowCount)("DerTypeDesc") = "FX Swap"
                Case "LFS"
                    DTIRS(iRowCount)("DerTypeDesc") = "Long Term FX Swap"
            End Select
        Next

        gcIRSTrn.DataSource = DTIRS
        ' Widths are fitted only after binding, so they follow the loaded data.
        gvIRSTrn.BestFitColumns()
        gvIRSTrn.ExpandAllGroups()

    End Sub

    ''' <summary>
    ''' Public overload for the caller: it hands back through ByRef the master and event IDs chosen
    ''' by btnSelect. If the form closed without a selection, the IDs stay Nothing and the table is
    ''' the empty one created with the form.
    ''' </summary>
    Public Function GetIRSTrn(ByRef r_sMasterID As String, ByRef r_sTrnID As String) As DataTable

        r_sMasterID = sMasterID
        r_sTrnID = sEventID
        If DT Is Nothing Then
            Return Nothing
        Else
            Return DT
        End If

    End Function

    ''' <summary>
    ''' Only hides columns and never shows them again, so each instrument keeps the columns that
    ''' apply to it, e.g. FXS drops the rate and coupon-date columns.
    ''' </summary>
    Private Sub HandleAppearance(ByVal v_sIRSType As String)

        Select Case v_sIRSType

            Case "CRS"
                gccFloatRate.Visible = False
                gccFixedRate.Visible = False
                gccLFloatRate.Visible = False
                gccFSRefPrice.Visible = False
                gccFSTranPrice.Visible = False
                gccSwapPrincipal.Visible = False
            Case "IRS"
                gccCRate.Visible = False
                gccCSwapRate.Visible = False
                gccTranProceed.Visible = False
                gccFSRefPrice.Visible = False
                gccFSTranPrice.Visible = False
                gccDerType.Visible = False
                gccSwapPrincipal.Visible = False
            Case "FRA"
                gccCRate.Visible = False
                gccCSwapRate.Visible = False
                gccLFloatRate.Visible = False
                gccTranProceed.Visible = False
                gccFSRefPrice.Visible = False
                gccFSTranPrice.Visible = False
                gccDerType.Visible = False
                gccSwapPrincipal.Visible = False
            Case "FXS"
                gccFloatRate.Visible = False
                gccFixedRate.Visible = False
                gccLFloatRate.Visible = False
                gccNCD.Visible = False
                gccLCD.Visible = False
                gccCRate.Visible = False
                gccCSwapRate.Visible = False
                gccCummFV.Visible = False

        End Select

    End Sub

#Region "ControlHandler"

    Private Sub btnList_Click(sender As Object, e As EventArgs) Handles btnList.Click
        Try
            GetIRSTrn()
        Catch ex As Exception
            ' Rethrows only when the presentation policy returns True; otherwise the error is
            ' absorbed here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub LoadCMB(ByVal v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_sKey As String = Nothing)

        Dim DREx As RS_UtilityService.dsSDFGeneral.GeneralLookUpRow
        Dim DTCmb As RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable

        ' The control name is compared case-insensitively, and only the fund combo is handled;
        ' other controls are ignored.
        Select Case UCase(v_ObjCmb.Name)
            Case UCase("cmbFundCode")
                ' Funds are limited to the current company and to rows with ShadowFlag=0; v_sKey
                ' narrows the list to the typed text.
                DTCmb = FendarenServices.UtilityService.GetLookUpData("qFundCode|FundName", String.Format("dbo.fn_GetFundListByCompany('{0}')", g_CurrentCompanyID), v_sKey, "ShadowFlag=0", Nothing, Nothing)
                ' The "All Fund" row is inserted at index 0, and only when the list is unfiltered.
                If v_sKey = Nothing Then
                    DREx = DTCmb.NewGeneralLookUpRow
                    DREx("qFundCode") = "%%"
                    DREx("FundName") = "All Fund"
                    DTCmb.Rows.InsertAt(DREx, 0)
                End If
                ' Shows code and name columns at widths 100 and 250.
                SetCMB(v_ObjCmb, DTCmb, "qFundCode|FundName", MYLanguage.Str_FundCode & "|" & MYLanguage.Str_FundName, "100|250", 0, 0)
        End Select
    End Sub

    Private Sub cmbControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' The sender is used late-bound, so this handler relies on it being the lookup combo.
            LoadCMB(sender)
            sender.ShowPopup()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)

        Try
            ' Empty text skips the reload, so the last loaded list stays in place.
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    Private Sub btnSelect_Click(sender As Object, e As EventArgs) Handles btnSelect.Click

        Try
            ' Values come from the focused grid row; the event ID then picks the matching rows out
            ' of DTIRS.
            sEventID = gvIRSTrn.GetFocusedRowCellValue(gccEventID)
            sMasterID = gvIRSTrn.GetFocusedRowCellValue(gccMasterBuyID)
            DTIRS.DefaultView.RowFilter = String.Format("qEventTrxID ='{0}'", sEventID)
            ' ToTable copies the filtered rows, so DT stays valid for the caller after the form
            ' and its grid are gone.
            DT = DTIRS.DefaultView.ToTable()
            Me.Close()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    Private Sub btnReverse_Click(sender As Object, e As EventArgs) Handles btnReverse.Click

        Try
            Dim DTTemp As New DataTable
            ' Replaced at once by the grid's bound table, which is DTIRS after a listing.
            DTTemp = gcIRSTrn.DataSource

            ' Copies the ticked rows, then clears the filter so the grid shows every row again;
            ' rows whose tick is still unset are left out.
            DTTemp.DefaultView.RowFilter = "Select = True"
            Dim DTSelected As DataTable = DTTemp.DefaultView.ToTable
            DTTemp.DefaultView.RowFilter = ""

            ' Sends the reversal accounting date, the reversal date and the "reverse all related"
            ' state along with the selected rows.
            If FendarenServices.RadarPortFolioService.ReverseIRSEvent(DTSelected, dtpRevAccDate.EditValue, dtpRevDate.EditValue, chkReverseAll.CheckState) Then
                MessageBox.Show(String.Format(MYLanguage.Str_IRSReverseMsg, sIRSType), MYLanguage.Hdr_Reversal, MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' On a False result nothing is shown and the listing stays as it was.
                Initialize()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

#End Region

End Class
