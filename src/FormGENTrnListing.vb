' Lists general-product transactions for a trade date, fund and stock, and runs in one of two
' modes chosen through SetRevFlag before the form loads. In pick mode, a double-click or the
' Select button stores the focused row and closes the form, and the caller then reads that row
' through GetGENTrn. In reversal mode, the Select checkbox column, check-all box and reversal
' panel stay visible, and Reverse sends the ticked rows and the reversal date to the service. The
' fund and stock lookups are filled only when their button is pressed or text is typed, and "%%"
' stands for every value.
Option Explicit On

Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports FendarenControls
Imports FendarenMultilingual
Imports ObreRo.ExceptionPolicy
Imports ObreRo.ModClientUtility
Imports FendarenMultilingual.Class_EN_US
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_RadarDerivative
Imports FendarenServiceRef.RS_UtilityService
Imports FendarenServiceRef.RS_UtilityService.dsSDFGeneral
Imports FendarenServiceRef.RS_RadarDerivative.DsProGenBo
Public Class FormGENTrnListing


   ''' <summary>
   ''' Read once, when the form instance is created; Initialize uses it as the default for both the
   ''' trade date and the reversal date.
   ''' </summary>
   Dim dtBoBizDate As DateTime = FendarenServices.UtilityService.GetBoBizDate(0, 0)
   ''' <summary>
   ''' Row picked in pick mode; it stays Nothing if the form is closed without a pick.
   ''' </summary>
   Dim DRTrn As DataRow
   ''' <summary>
   ''' False means pick mode; HandleRevAppearance reads it only during Load, so it must be set
   ''' before the form is shown.
   ''' </summary>
   Private bRevFlag As Boolean = False


   Sub New()

      ' This call is required by the designer.
      InitializeComponent()

      ' Add any initialization after the InitializeComponent() call.
      ApplyUIText()
      ' Both lookups share these handlers; LoadCMB tells them apart by control Name, so renaming a
      ' control stops its list from loading.
      AddHandler cmbFundCode.ButtonPressed, AddressOf cmbControl_ButtonPressed
      AddHandler cmbFundCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
      AddHandler cmbStockCode.ButtonPressed, AddressOf cmbControl_ButtonPressed
      AddHandler cmbStockCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
   End Sub

   ''' <summary>
   ''' A change made after Load does not alter the layout, but it still controls whether a
   ''' double-click selects a row.
   ''' </summary>
   Public Sub SetRevFlag(ByVal v_bRevFlag As Boolean)
      bRevFlag = v_bRevFlag
   End Sub

   Private Sub ApplyUIText()
      Dim langRM As Class_EN_US = MYLanguage
      lblTradeDate.Text = langRM.Lbl_TradeDate
      lblInstruction.Text = langRM.Str_DoubleClickGridToEdit
      lblRevAccDate.Text = "Reversal Date"
      gccStockCode.Caption = langRM.Col_StockCode
      gccGrossProceed.Caption = langRM.Col_GrossProceed
      gccCP.Caption = langRM.Str_CounterParty
      gccTradeDate.Caption = langRM.Col_TradeDate
      gccMaturityDate.Caption = langRM.Col_MaturityDate
      gccEventID.Caption = langRM.Col_EventTrxID
      gccRemarks.Caption = langRM.Col_Remarks
      gccAccDate.Caption = langRM.Col_AccountDate
      gccSettlementDate.Caption = langRM.Col_SettlementDate
      gccTranPrice.Caption = langRM.Col_Price
      gccUFV.Caption = langRM.Col_UnitFaceValue
      gccSettlementDate.Caption = langRM.Col_SettlementDate
      gccSelect.Caption = langRM.Col_Select
      gccNCD.Caption = langRM.Col_NCD
      gccLCD.Caption = langRM.Col_LCD
      gccNetProceed.Caption = langRM.Col_NetProceed
      gccExpenses.Caption = langRM.Stt_Expenses
      btnSearch.Text = langRM.Btn_Search
      btnReverse.Text = langRM.Btn_ReverseS
      btnSelect.Text = langRM.Btn_Select
      chkCheckAll.Text = langRM.Str_CheckAll
      grpSearchCriteria.Text = langRM.Hdr_SelectionCriteria
      Me.Text = "General Product Transaction List"
      gcRevDetails.Text = langRM.Hdr_ReversalInformation & " (" & langRM.Col_ReversalDate & ")"
      btnSelect.SuperTip = GetSuperTips(langRM.Stt_Select, langRM.Stc_SelectLNKTrn)
      btnSearch.SuperTip = GetSuperTips(langRM.Stt_Search, langRM.Stc_Search)
      dtpTradeDate.SuperTip = GetSuperTips(langRM.Stt_TradeDate, langRM.Stc_TradeDate)
      chkCheckAll.SuperTip = GetSuperTips(langRM.Str_CheckAll, langRM.Str_CheckAll)
      btnReverse.SuperTip = GetSuperTips(langRM.Stt_Reverse, langRM.Stc_Reverse)
      dtpRevAccDate.SuperTip = GetSuperTips(langRM.Stt_ReverseDate, langRM.Stc_RevLNKPurchaseDate)
      lblFundCode.Text = MYLanguage.Lbl_FundCode
      gccFundCode.Caption = MYLanguage.Col_FundCode
      cmbFundCode.SuperTip = GetSuperTips(MYLanguage.Stt_FundCode, MYLanguage.Stc_FundCode)
      langRM = Nothing
   End Sub

   ''' <summary>
   ''' Runs at load and again after a successful reversal, so the grid stays empty until the next
   ''' search.
   ''' </summary>
   Private Sub Initialize()
      dtpTradeDate.EditValue = dtBoBizDate
      dtpRevAccDate.EditValue = dtBoBizDate
      cmbFundCode.SetMyValue("%%")
      cmbStockCode.SetMyValue("%%")
      gcTrnList.DataSource = Nothing
      gvTrnList.BestFitColumns()
   End Sub


   Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
      Try
         Dim sFundCode As String
         Dim sStockCode As String

         ' Either "ALL" or the "%%" row that LoadCMB inserts ends up as the "%%" wildcard passed
         ' to the service.
         If cmbFundCode.EditValue = "ALL" Then
            sFundCode = "%%"
         Else
            sFundCode = cmbFundCode.EditValue
         End If
         If cmbStockCode.EditValue = "ALL" Then
            sStockCode = "%%"
         Else
            sStockCode = cmbStockCode.EditValue
         End If

         ' CDate throws if the date editor is empty; HandleException then decides whether to
         ' rethrow.
         GetTranList(CDate(dtpTradeDate.EditValue), sFundCode, sStockCode)
      Catch ex As Exception
         If HandleException(ex, "PresentationPolicy") Then Throw
      End Try
   End Sub

   ''' <summary>
   ''' Rebinds the grid to a fresh service result, so any earlier ticks are lost on every search.
   ''' </summary>
   Private Sub GetTranList(v_dtTradeDate As Date, Optional v_sFundCode As String = "%%", Optional v_sStockCode As String = "%%")
      gcTrnList.DataSource = Nothing
      Dim dtTrn As New DsProGenBo.BoAAAPositionTrnDataTable
      dtTrn = FendarenServices.RadarDerivativeService.GetGENTrnListing(v_sFundCode, v_sStockCode, v_dtTradeDate)
      ' The Boolean Select column exists only on the client; btnReverse_Click filters on it to
      ' decide which rows to reverse.
      If Not dtTrn.Columns.Contains("Select") Then
         dtTrn.Columns.Add("Select", GetType(Boolean))
         dtTrn.Columns("Select").DefaultValue = False

      End If

      gcTrnList.DataSource = dtTrn
      gvTrnList.BestFitColumns()

      ' An empty result still stays bound, leaving an empty grid behind the message.
      If dtTrn.Rows.Count = 0 Then
         MessageBox.Show(MYLanguage.Str_NoRecordFound, MYLanguage.Str_NoRecord, MessageBoxButtons.OK, MessageBoxIcon.Information)
         Exit Sub
      End If

   End Sub


   ''' <summary>
   ''' With no key, the full list is loaded and an "ALL" row with code "%%" is inserted at index 0;
   ''' with a typed key, the service filters the list and no "ALL" row is added.
   ''' </summary>
   Private Sub LoadCMB(ByVal v_ObjCmb As LookUpEdit, Optional ByVal v_sKey As String = Nothing)
      Select Case UCase(v_ObjCmb.Name)
         Case "CMBFUNDCODE"
            Dim dtTable As GeneralLookUpDataTable
            ' Funds come from the current company's fund function, with ShadowFlag rows excluded.
            dtTable = FendarenServices.UtilityService.GetLookUpData("qFundCode|FundName", String.Format("dbo.fn_GetFundListByCompany('{0}')", g_CurrentCompanyID), v_sKey, "ShadowFlag = 0", Nothing, Nothing) 'Added the the fund for "All Fund" item
            If v_sKey = Nothing Then
               Dim myNewRow As GeneralLookUpRow
               myNewRow = dtTable.NewGeneralLookUpRow
               myNewRow.Item("qFundCode") = "%%"
               myNewRow.Item("FundName") = "ALL FUNDS"
               dtTable.Rows.InsertAt(myNewRow, 0)
            End If
            SetCMB(v_ObjCmb, dtTable, "qFundCode|FundName", "Fund Code|Fund Name", "100|250", 0, 0)

         Case "CMBSTOCKCODE"
            Dim dtTable As GeneralLookUpDataTable
            ' Stocks are limited to product type GEN, matching what this form lists.
            dtTable = FendarenServices.UtilityService.GetLookUpData("qStockCode|StockName", "aaAAASecuritySdf", v_sKey, "qProductType = 'GEN'", Nothing, Nothing) 'Added the the fund for "All Fund" item
            If v_sKey = Nothing Then
               Dim myNewRow As GeneralLookUpRow
               myNewRow = dtTable.NewGeneralLookUpRow
               myNewRow.Item("qStockCode") = "%%"
               myNewRow.Item("StockName") = "ALL STOCKS"
               dtTable.Rows.InsertAt(myNewRow, 0)
            End If
            SetCMB(v_ObjCmb, dtTable, "qStockCode|StockName", "Stock Code|Stock Name", "100|250", 0, 0)
      End Select
   End Sub


   ''' <summary>
   ''' The full list is reloaded on every button press before the popup opens.
   ''' </summary>
   Private Sub cmbControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
      Try
         LoadCMB(CType(sender, LookUpEdit), Nothing)
         sender.ShowPopup()

      Catch ex As Exception
         If HandleException(ex, "PresentationPolicy") Then Throw
      End Try
   End Sub

   ''' <summary>
   ''' Typed text that is not in the list becomes the search key, so the popup shows only matching
   ''' entries; empty text is ignored.
   ''' </summary>
   Private Sub CmbControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
      Try
         If sender.Text <> Nothing Then
            LoadCMB(CType(sender, LookUpEdit), sender.text)
            sender.ShowPopup()
         End If
      Catch ex As Exception
         If HandleException(ex, "PresentationPolicy") Then Throw
      End Try
   End Sub

   Private Sub gcTrnList_DoubleClick(sender As Object, e As EventArgs) Handles gcTrnList.DoubleClick
      Try
         ' In reversal mode a double-click does nothing, so working on the grid cannot close the
         ' form.
         If bRevFlag Then Exit Sub
         DRTrn = gvTrnList.GetFocusedDataRow()
         Me.Close()
      Catch ex As Exception
         If HandleException(ex, "PresentationPolicy") Then Throw
      End Try
   End Sub

   ''' <summary>
   ''' Callers read this after the form closes; Nothing means no row was picked.
   ''' </summary>
   Public Function GetGENTrn() As DataRow 'Added for Reversal
      If DRTrn Is Nothing Then
         Return Nothing
      Else
         Return DRTrn
      End If
   End Function

   ''' <summary>
   ''' Pick mode hides the Select column (VisibleIndex -1), the check-all box, the reversal panel
   ''' and Reverse; reversal mode hides Select and the double-click hint.
   ''' </summary>
   Private Sub HandleRevAppearance()
      If bRevFlag = False Then
         gccSelect.VisibleIndex = -1
         gcRevDetails.Visible = False
         chkCheckAll.Visible = False
         btnReverse.Visible = False
      Else
         lblInstruction.Text = ""
         btnSelect.Visible = False
      End If
   End Sub

   Private Sub Form_Load(sender As Object, e As EventArgs) Handles Me.Load
      HandleRevAppearance()
      Initialize()
   End Sub

   Private Sub chkCheckAll_CheckedChanged(sender As Object, e As EventArgs) Handles chkCheckAll.CheckedChanged
      Try
         Dim IsCheck As Boolean
         ' CBool treats any nonzero CheckState as True: Checked (1) gives True and Unchecked (0)
         ' gives False.
         IsCheck = CBool(chkCheckAll.CheckState)
         ' Works by view row index, writing the flag through the view into each bound row.
         For i As Integer = 0 To gvTrnList.RowCount - 1
            gvTrnList.SetRowCellValue(i, gccSelect, IsCheck)
         Next
      Catch ex As Exception
         If HandleException(ex, "PresentationPolicy") Then Throw
      End Try
   End Sub

   Private Sub btnReverse_Click(sender As Object, e As EventArgs) Handles btnReverse.Click
      Dim dtTemp As New DataTable
      dtTemp = CType(gcTrnList.DataSource, DataTable)
      If dtTemp Is Nothing Then Exit Sub
      ' Only rows whose Select is True pass the filter, and ToTable copies them into a new table
      ' for the service.
      dtTemp.DefaultView.RowFilter = "Select = True"
      ' The service's Boolean result decides the outcome: True shows the confirmation and resets
      ' the form.
      If (FendarenServices.RadarDerivativeService.ReverseGENEvent(dtTemp.DefaultView.ToTable, CDate(dtpRevAccDate.EditValue))) Then
         MessageBox.Show(MYLanguage.Str_TrnReverseDone, MYLanguage.Hdr_Reversal, MessageBoxButtons.OK, MessageBoxIcon.Information)
         Initialize()
      Else
         ' On failure the filter is removed, so the grid shows every row again and the ticks stay
         ' in place for a retry.
         dtTemp.DefaultView.RowFilter = ""
      End If
   End Sub

   Private Sub btnSelect_Click(sender As Object, e As EventArgs) Handles btnSelect.Click
      Try
         ' Unlike a double-click, this stores the focused row in either mode, although reversal
         ' mode hides the button.
         DRTrn = gvTrnList.GetFocusedDataRow()
         Me.Close()
      Catch ex As Exception
         If HandleException(ex, "PresentationPolicy") Then Throw
      End Try

   End Sub
End Class
