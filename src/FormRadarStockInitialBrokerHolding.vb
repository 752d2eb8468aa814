' The form lets a user key in opening holdings, one fund, stock, counterparty and unit amount at a
' time, and collect them in a grid before saving them together. The three lookup editors share one
' set of handlers: the drop-down button loads that editor's list, typed text loads a list keyed by
' that text, and spinning is blocked. Add validates the inputs and appends a row to an in-memory
' DataTable bound to the grid. Save turns each grid row into a broker position row with a
' generated ID, dates and user, and sends them all in one service call. The grid's DataSource is
' the only place pending rows live between the two buttons.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils
Imports FendarenServiceRef

Public Class FormRadarStockInitialBrokerHolding
#Region "Constructor"
    Public Sub New()
        InitializeComponent()

        ApplyUIText()

        ' The handlers work out what to do from the sender, so another lookup needs these three
        ' events wired here and a matching case in LoadCMB.
        AddHandler CmbStockCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbStockCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbStockCode.Spin, AddressOf CmbControl_Spin

        AddHandler CmbFundCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbFundCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbFundCode.Spin, AddressOf CmbControl_Spin

        AddHandler CmbCpCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbCpCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbCpCode.Spin, AddressOf CmbControl_Spin
    End Sub
#End Region

#Region "Private Methods"
    ''' <summary>
    ''' load the languages from XML strings table
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ApplyUIText()

        Me.Text = MYLanguage.Str_InitialHoldingByBroker
        GrpHoldingInfo.Text = MYLanguage.Str_HoldingInformation

        LblFundCode.Text = MYLanguage.Lbl_FundCode
        LblStockCode.Text = MYLanguage.Lbl_StockCode
        LblCpCode.Text = MYLanguage.Lbl_CounterParty
        LblUnit.Text = MYLanguage.Lbl_Units

        BtnAddToGrid.Text = MYLanguage.Btn_Add
        BtnSave.Text = MYLanguage.Btn_Save

        CmbFundCode.SuperTip = GetSuperTips(MYLanguage.Stt_FundCode, MYLanguage.Stc_FundCode)
        CmbStockCode.SuperTip = GetSuperTips(MYLanguage.Stt_StockCode, MYLanguage.Stc_StockCode)
        CmbCpCode.SuperTip = GetSuperTips(MYLanguage.Stt_CounterPartyCode, MYLanguage.Stc_CounterPartyCode)
        TxtUnit.SuperTip = GetSuperTips(MYLanguage.Stt_Units, MYLanguage.Stc_Units)

        gvColFundCode.Caption = MYLanguage.Col_FundCode
        gvColStockCode.Caption = MYLanguage.Col_StockCode
        gvColCpCode.Caption = MYLanguage.Col_CounterPartyCode
        gvColUnit.Caption = MYLanguage.Col_Unit
    End Sub


    ''' <summary>
    ''' populate value into control based on its control name
    ''' </summary>
    ''' <param name="v_ObjCmb">control object</param>
    ''' <param name="v_sKey">key to search for</param>
    ''' <remarks></remarks>
    Private Sub LoadCMB(ByVal v_ObjCmb As LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        Try
            ' Matching is on the upper-cased control Name, so renaming a control in the designer
            ' stops its list from loading. An unmatched name does nothing.
            Select Case UCase(v_ObjCmb.Name)
                Case Is = "CMBSTOCKCODE"
                    ' The key is Nothing on a button press and the typed text when called from
                    ' ProcessNewValue.
                    QuickCMBLoad("STOCKSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case Is = "CMBFUNDCODE"
                    QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case Is = "CMBCPCODE"
                    QuickCMBLoad("EQTBROKERSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select
        Catch ex As Exception
            ' The exception is rethrown only when the policy asks for it; otherwise it ends here
            ' and the form stays usable.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' to handle when CmbControl is pressed so it can be populated with values
    ''' </summary>
    ''' <param name="sender">object</param>
    ''' <param name="e">ButtonPressedEventArgs</param>
    ''' <remarks></remarks>
    Private Sub CmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' The list is reloaded every time the drop-down is opened, before ShowPopup, so the
            ' popup shows freshly loaded data. Clear sets an empty string, the same value
            ' ResetHoldingInfo uses.
            If e.Button.Kind = ButtonPredefines.Down Then
                LoadCMB(sender)
                ' Sender is typed as Object, so ShowPopup and EditValue are late-bound calls. This
                ' needs Option Strict Off.
                sender.ShowPopup()
            ElseIf e.Button.Kind = ButtonPredefines.Clear Then
                sender.EditValue = ""
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' To handle when binding combobox with data and need to filter
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' In Visual Basic an empty string equals Nothing, so clearing the text does not
            ' trigger a reload.
            If sender.Text <> Nothing Then
                LoadCMB(sender, CStr(sender.text))
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' To disconnect scroll to textbox
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub CmbControl_Spin(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.SpinEventArgs)
        ' Marking the spin as handled stops the mouse wheel and arrow keys from stepping through
        ' list values.
        e.Handled = True
    End Sub

    ''' <summary>
    ''' reset holding info input after add to grid
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ResetHoldingInfo()
        Try
            ' This runs only after a row has been added, so the next entry starts blank.
            CmbFundCode.SetMyValue("")
            CmbStockCode.SetMyValue("")
            CmbCpCode.SetMyValue("")
            TxtUnit.Text = ""
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' when click will add holding info to gridbased on grid datasource and input in holding 
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BtnAddToGrid_Click(sender As Object, e As System.EventArgs) Handles BtnAddToGrid.Click
        Try
            ' When any validation rule fails, nothing is added and the inputs are kept for
            ' correction.
            If DvpHoldingInfo.Validate() Then
                Dim dt As DataTable
                ' The first Add builds the table. Its column names must match the ones BtnSave
                ' reads back. Save is enabled at this point, when the first row is about to exist.
                If IsNothing(GridControl.DataSource) Then
                    dt = New DataTable
                    Dim col As DataColumn

                    col = New DataColumn("qFundCode", GetType(System.String))
                    dt.Columns.Add(col)

                    col = New DataColumn("qStockCode", GetType(System.String))
                    dt.Columns.Add(col)

                    col = New DataColumn("qCpCode", GetType(System.String))
                    dt.Columns.Add(col)

                    col = New DataColumn("Unit", GetType(System.Double))
                    dt.Columns.Add(col)

                    BtnSave.Enabled = True
                Else
                    ' Later Adds reuse the same table, relying on the grid being bound only here.
                    dt = GridControl.DataSource
                End If

                Dim newRow As DataRow

                newRow = dt.NewRow()
                ' The lookups' displayed Text is stored, not their EditValue.
                newRow("qFundCode") = CmbFundCode.Text
                newRow("qStockCode") = CmbStockCode.Text
                newRow("qCpCode") = CmbCpCode.Text
                ' The text is converted to fit the Double column, so "1500" becomes 1500.0.
                ' Non-numeric text throws and is handled by the policy below, and no row is added.
                newRow("Unit") = TxtUnit.Text

                dt.Rows.Add(newRow)

                ' The same table instance is reassigned, so clearing DataSource first forces the
                ' grid to rebind and show the new row. BestFitColumns then sizes the columns to
                ' fit it.
                GridControl.DataSource = Nothing
                GridControl.DataSource = dt

                GridView.BestFitColumns()

                ResetHoldingInfo()
                CmbFundCode.Focus()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' when click will save holding info add to grid
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BtnSave_Click(sender As Object, e As System.EventArgs) Handles BtnSave.Click
        Try
            If MessageBox.Show(MYLanguage.Str_AreYouSureSave, MYLanguage.Str_SaveConfirmation, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                Dim dt As DataTable = GridControl.DataSource
                If dt.Rows.Count > 0 Then
                    Dim dsHolding As New RS_RadarStock.DsProEqtFo.FoEqtPositionMst_BrokerDataTable
                    ' Each grid row becomes one position row. The ID is fetched per row with the
                    ' "EPB" prefix, so N rows make N service calls before the save.
                    For i As Integer = 0 To dt.Rows.Count - 1
                        Dim drHolding As RS_RadarStock.DsProEqtFo.FoEqtPositionMst_BrokerRow = dsHolding.NewFoEqtPositionMst_BrokerRow

                        drHolding.qID = FendarenServices.UtilityService.GetFendarenRunNo("EPB")
                        drHolding.qEventTrxID = "N/A"
                        drHolding.qFundCode = dt(i)("qFundCode").ToString
                        drHolding.qStockCode = dt(i)("qStockCode").ToString
                        drHolding.qCPCode = dt(i)("qCpCode").ToString
                        drHolding.Unit = dt(i)("Unit").ToString
                        ' The trade date comes from the service's business date and the key-in
                        ' date from its system time, not from the client clock.
                        drHolding.StartFlag = True
                        drHolding.TradeDate = FendarenServices.UtilityService.GetBoBizDate(0, 0)
                        drHolding.KeyInDate = FendarenServices.UtilityService.g_dtSysNow()
                        drHolding.KeyInBy = SecurityManager.CurrentUser.U_ID

                        dsHolding.Rows.Add(drHolding)
                    Next

                    ' All rows go in one call. If it throws, the form stays open with the grid
                    ' intact, so the user can retry.
                    FendarenServices.RadarStockService.UpdateEqtPositionMst_Broker(dsHolding)
                    MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)

                    ' The form closes only after a successful save, which discards the in-memory
                    ' table.
                    Me.Close()
                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
#End Region
End Class
