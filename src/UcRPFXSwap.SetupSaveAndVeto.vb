' Drives an FX swap entry screen: the constructor wires the combo handlers, sets the mode fields
' (sSwapType, sTrnMode, sTrnCode) and then calls Initialise. Initialise resets the inputs,
' rebuilds the fund allocation grid through the portfolio service, and applies the enable and
' visibility rules keyed on those mode fields. Saving runs in this order: form validation, a veto
' check on every grid row, security auto-creation, an approval check, stamping the exchange rate
' on each fund row, and the SaveIRSTrn service call. DTFXS, bVeto, sTrnID and objALL are shared by
' these steps, and objALL must be set before Initialise runs.
Imports ObreRo.Class_RadarPortFolio
Imports FendarenControls
Imports FendarenCommonLib
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports DevExpress.Utils.StyleFormatConditions
Imports DevExpress.Utils.Svg
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenServiceRef
Imports System.Data.SqlClient
Imports System.Transactions
Imports DevExpress.DXperience
Imports DevExpress.XtraBars
Imports DevExpress.XtraLayout
Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Logging

Partial Public Class UcRPFXSwap
	Inherits DevExpress.XtraEditors.XtraUserControl

	''' <summary>
	''' Read once when the control is created; it is the default deal and accounting date and the
	''' base for the spot date.
	''' </summary>
	Dim dtBizDate As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)
	Dim sGlobalCurr As String = FendarenServices.UtilityService.GetGlobalCurrency
	Dim bStockApproval As Boolean = FendarenServices.UtilityService.GetCompanySetting("StockCreationApproval")
	Dim sSwapType As String = ""
	Dim DTFXS As DataTable = New DataTable
	''' <summary>
	''' Overall veto result: RefreshVetoCheck resets it to True and clears it if any row fails;
	''' SaveFXSTrn stops when it is False.
	''' </summary>
	Dim bVeto As Boolean = True
	''' <summary>
	''' Passed to SaveIRSTrn and cleared by Initialise.
	''' </summary>
	Dim sTrnID As String = ""
	Dim bNew As Boolean = True
	Dim bCalc As Boolean = True

	Sub New()

		' This call is required by the designer.
		InitializeComponent()

		' Add any initialization after the InitializeComponent() call.
		AddHandler cmbCounterParty.ProcessNewValue, AddressOf comboControl_ProcessNewValue
		AddHandler cmbCurrencyPair.ProcessNewValue, AddressOf comboControl_ProcessNewValue
		AddHandler cmbCurr.ProcessNewValue, AddressOf comboControl_ProcessNewValue
		AddHandler cmbCounterParty.ButtonPressed, AddressOf comboControl_ButtonPressed
		AddHandler cmbCurrencyPair.ButtonPressed, AddressOf comboControl_ButtonPressed
		AddHandler cmbCurr.ButtonPressed, AddressOf comboControl_ButtonPressed

		' Control group that ControlEnable and RemoveControlError loop over, so it must be
		' assigned before Initialise is called.
		objALL = New Object() {cmbCounterParty, cmbCurrencyPair, cmbBuySell, cmbCurr, txtRate, txtMaturityRate, txtValCode, dtpAccDate, dtpDealDate, dtpSettleDate, dtpMaturityDate, mmRemarks, rdgSwapType}


		' Runs before the SelectedIndex assignments because it clears and refills cmbTranType,
		' which would discard an earlier selection.
		ApplyUIText()
		rdgSwapType.SelectedIndex = 0
		cmbTranType.SelectedIndex = 0

		' Starting state: swap type "FXS" in mode "B", the mode in which HandleCtrlEnable leaves
		' every grouped control editable.
		sSwapType = "FXS"
		sTrnMode = "B"
		sTrnCode = "XO"

		' Spot date is two working days after the business date, as computed by GetWorkDay with
		' the calendar code "MY"; it defaults both the settlement and maturity dates.
		dtSpotDate = FendarenServices.UtilityService.GetWorkDay(dtBizDate, 2, "MY")
		Initialise()
		bNew = True
		bCalc = True

	End Sub

	Private Sub ApplyUIText()

		With MYLanguage
			grpAllocation.Text = "Allocation"
			grpDetails.Text = "Transaction Details"
			lblSwapType.Text = "FX Swap Type:"
			lblTranType.Text = .Lbl_TransactionType
			lblCounterParty.Text = .Lbl_CounterParty
			lblCurrencyPair.Text = .Lbl_CurrencyPair
			lblBuySell.Text = .Str_Buy & " | " & .Str_Sell & ":"
			lblCurrencyCode.Text = .Lbl_CurrencyCode

			lblRate.Text = "Open Rate"
			lblMaturityRate.Text = "Close Rate:"

			LblStockCode.Text = .Lbl_StockCode
			LblValCode.Text = .Lbl_ValuationCode
			lblDealDate.Text = .Lbl_TradeDate
			lblAccDate.Text = .Lbl_AccountingDate
			lblSettleDate.Text = .Lbl_SettleDate
			lblMaturityDate.Text = .Lbl_MaturityDate
			lblRemarks.Text = .Lbl_Remarks
			btnListHolding.Text = .Btn_Holding
			btnListTrn.Text = .Btn_ListOnly
			btnReverse.Text = .Btn_Reverse
			btnSave.Text = .Btn_Save
			btnClear.Text = .Btn_Clear

			gbGeneral.Caption = "General Details"
			gbUnit.Caption = "Maturity Unit"
			gbProceed.Caption = "Proceed"

			gccFundCode.Caption = .Col_FundCode
			gccUFV.Caption = "Principal"
			gccSecondPrincipal.Caption = "Swap Principal"
			gccSCNetProceed.Caption = .Col_NetProceed
			gccSwapNetProceed.Caption = .col_SwapNetProceed
			gccVetoErr.Caption = .Col_Veto

			' Item order gives Open at index 0, Close at 1 and Edit/Reverse at 2.
			cmbTranType.Properties.Items.Clear()
			cmbTranType.Properties.Items.Add(.Str_Open)
			cmbTranType.Properties.Items.Add(.Str_Close)
			cmbTranType.Properties.Items.Add(.Col_Edit & "/" & .Stt_Reverse)

			cmbBuySell.Properties.Items.Clear()
			cmbBuySell.Properties.Items.Add(.Str_Buy)
			cmbBuySell.Properties.Items.Add(.Str_Sell)
		End With

	End Sub

	Sub Initialise()

		cmbCounterParty.SetMyValue("")
		cmbCurrencyPair.SetMyValue("")
		cmbBuySell.SelectedIndex = -1
		cmbCurr.SetMyValue("")
		txtSwapCurr.Text = ""
		txtRate.Text = 0
		txtMaturityRate.Text = 0
		txtStockCode.Text = ""
		txtValCode.Text = ""
		dtpDealDate.EditValue = dtBizDate
		dtpAccDate.EditValue = dtBizDate
		dtpSettleDate.EditValue = dtSpotDate
		dtpMaturityDate.EditValue = dtSpotDate

		mmRemarks.Text = ""
		RemoveControlError()
		' Unbinds the grid before InitGrid replaces DTFXS with a new table, then binds the new
		' table.
		gcFXSwap.DataSource = Nothing
		InitGrid()
		gcFXSwap.DataSource = DTFXS
		gvFXSwap.BestFitColumns()
		sTrnID = ""

		' Button, grid-band and enable rules all depend on sTrnMode and sSwapType, so they are
		' reapplied after every reset.
		HandleButtonVisibility()
		HandleGridVisibility()
		HandleCtrlEnable()
		cmbTranType.Enabled = True
		lblID.Text = ""
		LblStockApproval.Text = ""
		LblInformation.Text = ""

	End Sub

	Private Sub InitGrid()

		Dim iDay As Integer
		'Load the header of the table
		Try

			DTFXS = New DataTable
			DTFXS.TableName = "FXSwap"

			' Day count from deal date to settle date; for example, a deal on the 1st settling on
			' the 3rd gives 2.
			GetDateDiff(iDay)

			' The service fills DTFXS for the current stock code, currency, mode "B", day count
			' and accounting date.
			FendarenServices.RadarPortFolioService.IRSDTwithLimit(DTFXS, txtStockCode.Text.ToString(), cmbCurr.EditValue, "B", iDay, dtpAccDate.DateTime, False)
			' Adds one blank row so the grid has a row ready to edit.
			AddNewGridRow(DTFXS)

			LoadCmbCtrl(cmbFundCode, Nothing)

		Catch ex As Exception
			' The exception is rethrown only when the policy's HandleException returns True.
			If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
				Throw
			End If
		End Try
	End Sub

	Private Sub GetDateDiff(ByRef r_iDay As Integer)
		' Counts calendar days and is negative when settlement is before the deal date.
		r_iDay = DateDiff(DateInterval.Day, dtpDealDate.DateTime, dtpSettleDate.DateTime)
	End Sub

	Private Sub AddNewGridRow(ByVal v_DT As DataTable)
		Dim dtr As DataRow = v_DT.NewRow
		v_DT.Rows.Add(dtr)
	End Sub

	Private Sub HandleCtrlEnable()
		' Mode "B" makes everything editable; mode "S" leaves only the remarks and three date
		' pickers editable and locks fund code editing; other modes lock all grouped controls.
		Select Case sTrnMode
			Case "B"
				ControlEnable(objALL, True)
				gccVetoErr.Visible = True
				gccFundCode.OptionsColumn.AllowEdit = True
			Case "S"
				ControlEnable(objALL, False)
				ControlEnable(New Object() {mmRemarks, dtpDealDate, dtpAccDate, dtpSettleDate}, True)
				gccVetoErr.Visible = False
				gccFundCode.OptionsColumn.AllowEdit = False
			Case Else
				ControlEnable(objALL, False)
				gccVetoErr.Visible = False
		End Select

		' Applied after the mode switch, so LTFX always disables and zeroes the open rate,
		' whatever the mode.
		If sSwapType = "LTFX" Then
			txtRate.Enabled = False
			txtRate.Text = 0
		End If

	End Sub

	Private Sub RemoveControlError()

		For Each objControl In objALL
			dvpFXSwap.RemoveControlError(objControl)
		Next
	End Sub

	Private Sub ControlEnable(ByVal v_obj() As Object, ByVal v_bEnable As Boolean)

		' Uses late-bound Enabled, BackColor and Name, so every element must expose those
		' properties.
		For Each objControl In v_obj
			objControl.enabled = v_bEnable
			If Not v_bEnable Then
				objControl.backcolor = Color.WhiteSmoke
			Else
				' Compares the last seven characters of the upper-cased name; for example,
				' "mmRemarks" becomes "MMREMARKS", which ends in "REMARKS", so it gets a white
				' background instead of yellow.
				If Strings.Right(UCase(objControl.name), 7) = "REMARKS" Then
					objControl.backcolor = Color.White
				Else
					objControl.backcolor = Color.LightGoldenrodYellow
				End If

			End If
		Next
	End Sub

	Private Sub HandleButtonVisibility()
		' Visibility changes only when bNew is set; otherwise the buttons keep their current
		' state.
		If bNew Then
			Select Case sTrnMode
				Case "B"
					btnListTrn.Visible = False
					btnReverse.Visible = False
					btnListHolding.Visible = False
					btnRefresh.Visible = True
				Case "S"
					btnListTrn.Visible = False
					btnReverse.Visible = False
					btnListHolding.Visible = True
					btnRefresh.Visible = True
				Case Else
					btnListTrn.Visible = True
					btnReverse.Visible = True
					btnListHolding.Visible = False
					btnRefresh.Visible = False
			End Select
		End If
	End Sub

	Private Sub HandleGridVisibility()
		' LTFX hides the Proceed band; the rate box is enabled or disabled only in mode "B".
		Select Case sSwapType
			Case "FXS"
				gbProceed.Visible = True
				If sTrnMode = "B" Then txtRate.Enabled = True

			Case "LTFX"
				gbProceed.Visible = False
				If sTrnMode = "B" Then txtRate.Enabled = False

			Case Else
				gbProceed.Visible = True
				If sTrnMode = "B" Then txtRate.Enabled = True
		End Select
	End Sub


	Private Sub SaveFXSTrn()
		Dim DT As New DataTable

		If dvpFXSwap.Validate Then

			DTFXS = gcFXSwap.DataSource
			' Only rows with a fund code are copied into DT for saving; the filter is cleared
			' again after the veto refresh.
			DTFXS.DefaultView.RowFilter = "qFundCode <> ''"
			DT = DTFXS.DefaultView.ToTable

			'do veto checking before next proceed
			RefreshVetoCheck()
			DTFXS.DefaultView.RowFilter = ""
			If Not bVeto Then
				MessageBox.Show("Veto Failed!", "Veto Check", MessageBoxButtons.OK, MessageBoxIcon.Error)
				Exit Sub
			End If

			'Check SecCode Exist (Creation)
			CheckSecCodeExist(False)
			If Not FendarenServices.UtilityService.CheckRecExist("qDerLink", txtStockCode.Text, "aaDerSecurityPdf", "") Then
				Throw New Exception(MYLanguage.Str_InvalidStockCode & txtStockCode.Text)
			End If

			'Check Security Approval
			If CheckStockApprovalStatus() = False Then
				MessageBox.Show(String.Format(MYLanguage.Str_StockApproval, vbCrLf), MYLanguage.Str_PendingStockApproval, MessageBoxButtons.OK, MessageBoxIcon.Information)
				LblStockApproval.Text = MYLanguage.Str_PendingStockApproval & ": " & txtStockCode.Text.ToString
				Exit Sub
			Else
				LblStockApproval.Text = ""
			End If

			' Rate per row: in mode "B", FXS uses the open rate and other swap types use 1; any
			' other mode uses the close rate.
			For i As Integer = 0 To DT.Rows.Count - 1
				If sTrnMode = "B" Then
					If sSwapType = "FXS" Then
						DT.AsEnumerable.ElementAtOrDefault(i).Item("FXExchgRate") = txtRate.EditValue
					Else
						DT.AsEnumerable.ElementAtOrDefault(i).Item("FXExchgRate") = 1
					End If
				Else
					DT.AsEnumerable.ElementAtOrDefault(i).Item("FXExchgRate") = txtMaturityRate.EditValue
				End If

			Next

			' The two "01-JAN-3000" strings are passed as fixed date values; the last rate
			' argument is the close rate in mode "S" and the open rate otherwise.
			FendarenServices.ProcessingService.SaveIRSTrn(DT.DefaultView.ToTable, GetFXSwapDerType, txtStockCode.Text, sTrnCode, dtpDealDate.EditValue, dtpSettleDate.EditValue, dtpAccDate.EditValue, dtpSettleDate.EditValue, dtpMaturityDate.EditValue, "01-JAN-3000", "01-JAN-3000", dtpDealDate.EditValue, cmbCounterParty.EditValue, txtSwapCurr.EditValue, 0, 0, 0, "", 0, 0, mmRemarks.Text, txtValCode.Text, 0, txtMaturityRate.Text, 0, IIf(sTrnMode = "S", txtMaturityRate.Text, txtRate.Text), "", "", False, sTrnID)

			XtraMessageBox.Show(MYLanguage.Str_RecordsSaved, MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)

			' Resets the form after a save when the selected type maps to FS or LFS.
			If GetFXSwapDerType() = "FS" Or GetFXSwapDerType() = "LFS" Then Initialise()

		Else
			MessageBox.Show(MYLanguage.Str_MissingInformation, MYLanguage.Str_ValidationError, MessageBoxButtons.OK, MessageBoxIcon.Error)
			Exit Sub
		End If

	End Sub

#Region "ValidationCheck"
	Private Function VetoChecking(	_
			ByVal v_sFundCode As String, _
			ByVal v_sStockCode As String, _
			ByRef v_sVetoErr As String) As Boolean

		Dim rtnValue As Boolean = True
		Dim bProceedCheck As Boolean = False
		' Veto is checked only in mode "B" and only for rows with a fund code; other rows return
		' True with an empty message.
		If sTrnMode = "B" Then bProceedCheck = True

		v_sVetoErr = ""
		If v_sFundCode <> "" And bProceedCheck Then
			rtnValue = FendarenServices.LimitEngineService.GetVetoByFundStock(v_sFundCode, v_sStockCode, v_sVetoErr, "IRS")
			If Not rtnValue Then
				' The Boolean converts to text, so a failure message reads "False - <reason>" and
				' a pass is stored as "True".
				v_sVetoErr = rtnValue & " - " & v_sVetoErr
			Else
				v_sVetoErr = rtnValue
			End If
		End If

		Return rtnValue

	End Function

	Private Sub RefreshVetoCheck()

		Dim bVetoTemp As Boolean = True
		Dim sVetoMsg As String = ""

		bVeto = True
		With gvFXSwap
			' Checks every grid row and writes both the pass flag and the message back into the
			' row.
			For i As Integer = 0 To .RowCount - 1
				bVetoTemp = VetoChecking(.GetRowCellValue(i, gccFundCode), txtStockCode.Text, sVetoMsg)
				If Not bVetoTemp Then
					bVeto = False
				End If

				.SetRowCellValue(i, gccVeto, bVetoTemp)
				.SetRowCellValue(i, gccVetoErr, sVetoMsg)
			Next
			.BestFitColumns()
		End With

	End Sub

#End Region


	Private Sub CheckSecCodeExist(ByVal v_bPromptMsg As Boolean)

		If Not FendarenServices.UtilityService.CheckRecExist("qDerLink", txtStockCode.Text, "aaDerSecurityPdf", "") Then
			' Nothing is created unless a currency is selected.
			If cmbCurr.EditValue <> "" Then

				If v_bPromptMsg Then
					'ask question
					If MessageBox.Show(MYLanguage.Str_AutoCreateStock & txtStockCode.Text & "?", _
															MYLanguage.Hdr_CreateNewSecurity, MessageBoxButtons.YesNo, MessageBoxIcon.Information) = DialogResult.Yes Then AutoCreateSecurity()

				Else
					'No warning message
					AutoCreateSecurity()

				End If

			End If
		End If

	End Sub

	Private Sub AutoCreateSecurity()
		Dim iQty As Integer = 0
		Dim iCalcMth As Integer = 0

		' Quantity flag is 0 for the global currency and 1 for any other currency.
		If cmbCurr.Text = sGlobalCurr Then
			iQty = 0
		Else
			iQty = 1
		End If

		iCalcMth = GetFXSwapCalcMethod()

		' The approval argument is the inverse of bStockApproval, so it is False when stock
		' creation requires approval; a failure only shows a message, and the caller's existence
		' check then raises the error.
		If Not FendarenServices.UtilityService.AutoCreateSecurity( _
			 txtStockCode.Text, _
			"FX Swap with " & cmbCounterParty.EditValue, _
			"FX Swap with " & cmbCounterParty.EditValue, _
			"IRS", "DEV", cmbCounterParty.EditValue, cmbCurr.EditValue, "330", "DEV", "FXS", iQty, _
			 IIf(bStockApproval, False, True), txtSwapCurr.EditValue, cmbCurr.EditValue, iCalcMth, _
			 cmbCurrencyPair.EditValue, 0, -1) Then
			MessageBox.Show(MYLanguage.Str_FailToCreateStockSecurity, MYLanguage.Hdr_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
		End If

	End Sub

	Private Function GetFXSwapCalcMethod() As Integer

		' Compares the selected currency with the pair segment that GetParam returns for position
		' 1 when the pair is split on "/": a match gives 1, anything else gives -1.
		Dim sCurr2 As String = ClassCommonLib.GetParam(cmbCurrencyPair.EditValue, "/", 1).ToString

		If cmbCurr.Text = sCurr2 Then
			GetFXSwapCalcMethod = 1
		Else
			GetFXSwapCalcMethod = -1
		End If

	End Function

	Private Function CheckStockApprovalStatus() As Boolean
		Dim rtnValue As Boolean = False

		Dim DTSecurity As RS_SDFTran.dsSDFTran.aaAAASecuritySdfDataTable
		DTSecurity = FendarenServices.SDFTranService.GetSecurityByStockCode(txtStockCode.Text)

		If DTSecurity.Rows.Count > 0 Then
			' Inactive equal to 99 counts as pending approval and returns False; a missing
			' security throws instead.
			If DTSecurity(0).Inactive = 99 Then
				rtnValue = False
			Else
				rtnValue = True
			End If

		Else
			Throw New Exception(MYLanguage.Str_InvalidStockCode & txtStockCode.Text)
		End If


		Return rtnValue
	End Function

	Private Function GetFXSwapDerType() As String
		Dim rtnValue As String
		' Swap-type option 0 maps to "FS" and option 1 maps to "LFS".
		Select Case rdgSwapType.SelectedIndex
			Case 0
				rtnValue = "FS"
			Case 1
				rtnValue = "LFS"
		End Select

		Return rtnValue

	End Function

	Private Sub GenValCode()
		Dim D1 As Date
		' Built only in mode "B" with a stock code entered: the stock code, "*", then the maturity
		' date as ddMMyyyy, so day 5 of month 6 gives "0506" followed by the four-digit year.
		If txtStockCode.Text <> "" And sTrnMode = "B" Then
			D1 = dtpMaturityDate.EditValue
			txtValCode.Text = txtStockCode.Text & "*" & D1.ToString("ddMMyyyy")
		End If
	End Sub

End Class
