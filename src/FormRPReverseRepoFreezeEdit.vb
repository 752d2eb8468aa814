' Lets a user pick a fund and a placement date, lists that fund's RE records for the date in the
' upper grid, and shows collateral for the focused record's facility alongside the fund's
' collateral holdings in a lower, editable grid. A change to the fund or the date refills the
' upper grid through FillGridviewRE, which then calls FillGridviewCollateral. A change of focus in
' the upper grid also calls FillGridviewCollateral and stores the facility ID in v_qFacilityID.
' The lower grid is bound to dtFreeze, which is rebuilt on every load, so ticks and freeze units
' the user enters last only until the next refresh. btnUpdate sends dtFreeze, the stored facility
' ID and the accounting date to UpdateFreezeControl and then reloads the lower grid.
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid
Public Class FormRPReverseRepoFreezeEdit
    ''' <summary>
    ''' Fetched once, when the form object is built. It serves as the default and upper limit for
    ''' both date pickers, and as the value deAccDate falls back to when back-dating is switched
    ''' off.
    ''' </summary>
    Dim dtBoBizDate As Date = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
    ''' <summary>
    ''' Built by resetFreezeDataTable, filled by FillGridviewCollateral and bound to gcRR. btnUpdate
    ''' sends it as it stands, including the user's edits to Select and FreezeUnit.
    ''' </summary>
    Dim dtFreeze As DataTable = Nothing
    ''' <summary>
    ''' Facility of the focused RE row, set in gvRecord_FocusedRowChanged and cleared when the RE
    ''' query returns nothing. btnUpdate uses it both for the update call and for the reload that
    ''' follows.
    ''' </summary>
    Dim v_qFacilityID As String = ""
    ''' <summary>
    ''' Holds the value given to passID. FillGridviewRE declares its own local of the same name,
    ''' which shadows this field because VB names are case-insensitive.
    ''' </summary>
    Dim v_producttype As String = "CSH"
    Private Sub FormRPReverseRepoFreezeEdit_Load(sender As Object, e As EventArgs) Handles Me.Load
        lblFund.Text = MYLanguage.Lbl_FundCode
        lblPlacementDate.Text = MYLanguage.Lbl_PlacementDate & ":"
        btnUpdate.Text = MYLanguage.Btn_Update
        lblAccDate.Text = MYLanguage.Lbl_AccountingDate & ":"
        ceAccDate.Text = "Back Dated?"

        dePlacementDate.SuperTip = GetSuperTips(MYLanguage.Lbl_PlacementDate, MYLanguage.Stc_PlacementDateSelect)
        cmbFundCode.SuperTip = GetSuperTips(MYLanguage.Stt_FundCode, MYLanguage.Stc_FundCode)
        btnUpdate.SuperTip = GetSuperTips(MYLanguage.Stt_Update, MYLanguage.Stc_Update)

        ' Starting with an empty fund keeps both EditValueChanged handlers on their else branch,
        ' so no lookup runs until a fund is chosen.
        cmbFundCode.EditValue = ""
        ' Setting the text raises dePlacementDate_EditValueChanged. With the fund still empty,
        ' that event only keeps Update disabled.
        dePlacementDate.Text = dtBoBizDate.ToString("dd-MMM-yyyy")
        dePlacementDate.Properties.MaxValue = dtBoBizDate

        ' Formatting to a date-only string and parsing it back drops any time-of-day part of the
        ' business date.
        deAccDate.DateTime = CDate(dtBoBizDate.ToString("dd-MMM-yyyy"))
        deAccDate.Properties.MaxValue = dtBoBizDate

        cmbFundCode.Enabled = True
        ' Update, the accounting date and the RE grid all start disabled. The fund and date
        ' handlers turn them on once a query returns rows.
        btnUpdate.Enabled = False
        ceAccDate.EditValue = False
        deAccDate.Enabled = False
        gvRecord.Columns.Clear()
        gcRecord.Enabled = False

        ' These handlers are attached here rather than with Handles. The fund list is loaded only
        ' when the dropdown button is pressed or unknown text is typed.
        AddHandler cmbFundCode.ButtonClick, AddressOf cmbControl_ButtonPressed
        AddHandler cmbFundCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue


    End Sub


    ''' <summary>
    ''' Chooses what to load from the upper-cased control name. Only CMBFUNDCODE is handled, and any
    ''' other lookup passed in is left untouched. v_sKey is Nothing from a button press and the
    ''' typed text from ProcessNewValue.
    ''' </summary>
    Private Sub LoadCMB(v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional v_sKey As String = Nothing)
        Try
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBFUNDCODE"
                    QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' sender is an Object, so EditValue and ShowPopup are resolved by late binding on the
    ''' LookUpEdit at run time.
    ''' </summary>
    Private Sub cmbControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' The combo button reloads the list before opening it, so the popup always shows fresh
            ' service data.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Combo Then
                LoadCMB(sender)
                sender.ShowPopup()
            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete Then
                ' Clearing the value raises cmbFundCode_EditValueChanged. With the text now empty,
                ' that handler disables Update.
                sender.EditValue = ""
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Raised when the typed text matches no list item. The list is reloaded with that text as the
    ''' key and the popup opens again.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' VB compares Nothing as an empty string here, so an empty box skips the reload.
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub cmbFundCode_EditValueChanged(sender As Object, e As EventArgs) Handles cmbFundCode.EditValueChanged
        ' Update follows the placement grid after the fill, so it stays off when FillGridviewRE
        ' found no RE rows. btnUpdate_Click still checks dtFreeze for rows.
        If (cmbFundCode.Text <> "" And dePlacementDate.Text <> "") Then
            FillGridviewRE()
            btnUpdate.Enabled = gcRecord.Enabled
        Else
            btnUpdate.Enabled = False
        End If
    End Sub

    Private Sub dePlacementDate_EditValueChanged(sender As Object, e As EventArgs) Handles dePlacementDate.EditValueChanged
        If (cmbFundCode.Text <> "" And dePlacementDate.Text <> "") Then
            FillGridviewRE()
            btnUpdate.Enabled = gcRecord.Enabled
        Else
            btnUpdate.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' Queries RE records for the chosen placement date and fund, binds them to gcRecord, and sets
    ''' columns, captions, formats and order. It then loads the lower grid for whichever RE row has
    ''' focus.
    ''' </summary>
    Public Sub FillGridviewRE()
        Try
            ' Clearing the columns lets the grid build fresh ones from the new data source, so the
            ' formatting below always applies to the current table.
            gvRecord.Columns.Clear()
            Dim dtPlacementDate As Date = CDate(dePlacementDate.EditValue)
            Dim v_sFundCode As String = cmbFundCode.Text
            ' The product type is fixed to RE for this query, whatever value passID stored.
            Dim v_Producttype As String = "RE"
            Dim dtData As New FendarenServiceRef.RS_RadarBond.DsProBndBo.ReverseRepoREListingDataDataTable
            dtData = FendarenServiceRef.FendarenServices.RadarBondService.GetReverseRepoREdata(dtPlacementDate, v_sFundCode, v_Producttype)
            ' Only a non-empty result enables the grid and Update. The cmbFundCode and
            ' dePlacementDate handlers copy gcRecord.Enabled into btnUpdate.Enabled after this
            ' call returns.
            If dtData.Rows.Count > 0 Then
                gcRecord.Enabled = True
                btnUpdate.Enabled = True
                gcRecord.DataSource = dtData

                ' Each named column must exist in the returned table. If one is missing,
                ' ColumnByFieldName returns Nothing, the formatting fails, and the exception goes
                ' to the policy in the Catch block.
                gvRecord.Columns.ColumnByFieldName("qEventTrxID").Caption = "Event Code"
                gvRecord.Columns.ColumnByFieldName("qEventTrxID").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center
                gvRecord.Columns.ColumnByFieldName("qEventTrxID").AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
                gvRecord.Columns.ColumnByFieldName("qEventTrxID").VisibleIndex = 0

                gvRecord.Columns.ColumnByFieldName("qCPCode").Caption = "Financial Institute"
                gvRecord.Columns.ColumnByFieldName("qCPCode").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center
                gvRecord.Columns.ColumnByFieldName("qCPCode").AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
                gvRecord.Columns.ColumnByFieldName("qCPCode").VisibleIndex = 1

                gvRecord.Columns.ColumnByFieldName("SettCurrency").Caption = "Currency"
                gvRecord.Columns.ColumnByFieldName("SettCurrency").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center
                gvRecord.Columns.ColumnByFieldName("SettCurrency").AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
                gvRecord.Columns.ColumnByFieldName("SettCurrency").VisibleIndex = 2

                gvRecord.Columns.ColumnByFieldName("Rate").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center
                gvRecord.Columns.ColumnByFieldName("Rate").AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
                gvRecord.Columns.ColumnByFieldName("Rate").DisplayFormat.FormatType = FormatType.Numeric
                gvRecord.Columns.ColumnByFieldName("Rate").DisplayFormat.FormatString = "N4"
                gvRecord.Columns.ColumnByFieldName("Rate").VisibleIndex = 3

                gvRecord.Columns.ColumnByFieldName("Amount").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center
                gvRecord.Columns.ColumnByFieldName("Amount").AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
                gvRecord.Columns.ColumnByFieldName("Amount").DisplayFormat.FormatType = FormatType.Numeric
                gvRecord.Columns.ColumnByFieldName("Amount").DisplayFormat.FormatString = "N2"
                gvRecord.Columns.ColumnByFieldName("Amount").VisibleIndex = 4

                ' These fields stay in the bound table but are hidden from view.
                gvRecord.Columns.ColumnByFieldName("TotalNetMarginValue").Visible = False
                gvRecord.Columns.ColumnByFieldName("TotalCollateralValue").Visible = False
                gvRecord.Columns.ColumnByFieldName("NewMarketValue").Visible = False

                gvRecord.Columns.ColumnByFieldName("MaturityDate").Caption = "Maturity Date"
                gvRecord.Columns.ColumnByFieldName("MaturityDate").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center
                gvRecord.Columns.ColumnByFieldName("MaturityDate").AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
                gvRecord.Columns.ColumnByFieldName("MaturityDate").DisplayFormat.FormatType = FormatType.DateTime
                gvRecord.Columns.ColumnByFieldName("MaturityDate").VisibleIndex = 5

                gvRecord.Columns.ColumnByFieldName("qFacilityID").Caption = "Facility ID"
                gvRecord.Columns.ColumnByFieldName("qFacilityID").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center
                gvRecord.Columns.ColumnByFieldName("qFacilityID").AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
                gvRecord.Columns.ColumnByFieldName("qFacilityID").VisibleIndex = 6

                gvRecord.Columns.ColumnByFieldName("Threshold").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center
                gvRecord.Columns.ColumnByFieldName("Threshold").AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
                gvRecord.Columns.ColumnByFieldName("Threshold").DisplayFormat.FormatType = FormatType.Numeric
                gvRecord.Columns.ColumnByFieldName("Threshold").DisplayFormat.FormatString = "N2"
                ' Threshold gets a format but stays hidden, so the format matters only if the
                ' column is shown later.
                gvRecord.Columns.ColumnByFieldName("Threshold").Visible = False
            Else
                ' With no RE rows, the stored facility ID is cleared as well. This keeps a later
                ' Update from carrying a facility from an earlier query.
                gcRecord.DataSource = Nothing
                v_qFacilityID = ""
                gcRecord.Enabled = False
                btnUpdate.Enabled = False
            End If
            gvRecord.BestFitColumns()
            ' After binding, the lower grid is loaded for the focused row. With no rows, the value
            ' is Nothing, and FillGridviewCollateral still lists the fund's holdings.
            FillGridviewCollateral(gvRecord.GetFocusedRowCellValue("qFacilityID"))

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Records the focused facility for btnUpdate. The lower grid is reloaded only when both the
    ''' facility and the fund code are non-empty.
    ''' </summary>
    Private Sub gvRecord_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles gvRecord.FocusedRowChanged
        v_qFacilityID = gvRecord.GetFocusedRowCellValue("qFacilityID")
        If v_qFacilityID IsNot Nothing AndAlso v_qFacilityID <> "" AndAlso cmbFundCode.Text <> "" Then
            FillGridviewCollateral(v_qFacilityID)
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds dtFreeze in two passes. First come the collateral rows already tied to the
    ''' facility, ticked. Then come the fund's collateral holdings, unticked and with no facility. A
    ''' holding whose qMasterID is also in the first pass shows up as a second row.
    ''' </summary>
    Public Sub FillGridviewCollateral(ByVal qFacilityID As String)
        Try
            ' Starts from an empty table each time, so any unsaved edits in gcRR are dropped.
            resetFreezeDataTable()

            'Get All collateral from API 
            Dim dtCollatealHolding As New FendarenServiceRef.RS_RadarPortFolio.DsProGenBo.BoAAAPositionMstHstDataTable
            dtCollatealHolding = FendarenServiceRef.FendarenServices.RadarPortFolioService.GetCollateralHoldingByqFundCode(cmbFundCode.Text)

            'Get Collaterl Based on Fac ID
            Dim DtCollateral As New FendarenServiceRef.RS_RadarPortFolio.DsProCshBo.BoCshCollateralMstTrnDataTable
            DtCollateral = FendarenServiceRef.FendarenServices.RadarPortFolioService.GetCollateralByFacilityID(qFacilityID)

            'Check and insert based on Based on Fac ID
            For n = 0 To DtCollateral.Rows.Count - 1
                Dim ishavesam As Boolean = False
                For i = 0 To dtFreeze.Rows.Count - 1
                    ' Because dtFreeze starts empty, a match here can only be an earlier facility
                    ' row with the same qMasterID. Example: rows with face values 100 and -30 give
                    ' one grid row with FaceValue 70 (100 - 30), while FreezeUnit stays at 100
                    ' from the first row.
                    If dtFreeze(i).Item("qMasterID") = DtCollateral(n).qMasterID Then
                        dtFreeze(i).Item("FaceValue") = Math.Abs(dtFreeze(i).Item("FaceValue")) - Math.Abs(DtCollateral(n).FaceValue)
                        ishavesam = True
                    End If
                Next
                If ishavesam = False Then
                    Dim row As DataRow = dtFreeze.NewRow
                    ' Collateral already under the facility starts ticked, with the freeze unit
                    ' set to its full absolute face value.
                    row("Select") = True
                    row("qMasterID") = DtCollateral(n).qMasterID
                    row("qStockCode") = DtCollateral(n).qStockCode
                    row("FaceValue") = Math.Abs(DtCollateral(n).FaceValue)
                    row("FreezeUnit") = Math.Abs(DtCollateral(n).FaceValue)
                    row("qFacilityID") = DtCollateral(n).qFacilityID
                    ' The investment type is looked up per row from the master-flagged position
                    ' record, which means one service call for each new facility collateral row.
                    row("qInvType") = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("qInvType", "BoAAAPositionMstHst", "qMasterID", DtCollateral(n).qMasterID, " and qMasterFlag = 1")
                    dtFreeze.Rows.Add(row)
                End If
            Next

            ' Holdings are added without the duplicate check above, all unticked and with an empty
            ' facility ID.
            For l = 0 To dtCollatealHolding.Rows.Count - 1
                Dim row As DataRow = dtFreeze.NewRow
                row("Select") = False
                row("qMasterID") = dtCollatealHolding(l).qMasterID
                row("qStockCode") = dtCollatealHolding(l).qStockCode
                ' Both totals use the absolute UnitFaceValue, so a negative holding appears as a
                ' positive unit count.
                row("FaceValue") = Math.Abs(dtCollatealHolding(l).UnitFaceValue)
                row("FreezeUnit") = Math.Abs(dtCollatealHolding(l).UnitFaceValue)
                row("qFacilityID") = ""
                row("qInvType") = dtCollatealHolding(l).qInvType
                dtFreeze.Rows.Add(row)
            Next

            gcRR.DataSource = dtFreeze
            ' Formatting must follow the DataSource assignment, because the grid creates its
            ' columns from dtFreeze when it is bound.
            setGridviewFormat()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Sets up dtFreeze's fixed schema. The rows added in FillGridviewCollateral and the column
    ''' names in setGridviewFormat both depend on these names and types.
    ''' </summary>
    Sub resetFreezeDataTable()
        dtFreeze = Nothing
        dtFreeze = New DataTable
        dtFreeze.TableName = "DTCollateral"
        dtFreeze.Columns.Add("Select", GetType(Boolean))
        dtFreeze.Columns.Add("qMasterID", GetType(String))
        dtFreeze.Columns.Add("qStockCode", GetType(String))
        dtFreeze.Columns.Add("FaceValue", GetType(Double))
        dtFreeze.Columns.Add("FreezeUnit", GetType(Double))
        dtFreeze.Columns.Add("qFacilityID", GetType(String))
        dtFreeze.Columns.Add("qInvType", GetType(String))
    End Sub

    ''' <summary>
    ''' Only Select and FreezeUnit can be edited. FreezeUnit is shaded so the user can see which
    ''' amount to change before pressing Update.
    ''' </summary>
    Sub setGridviewFormat()
        gvRR.Columns.ColumnByFieldName("Select").Caption = "Select"
        gvRR.Columns.ColumnByFieldName("Select").OptionsColumn.AllowEdit = True
        gvRR.Columns.ColumnByFieldName("Select").VisibleIndex = 1

        gvRR.Columns.ColumnByFieldName("qMasterID").Caption = "Master ID"
        gvRR.Columns.ColumnByFieldName("qMasterID").OptionsColumn.AllowEdit = False
        gvRR.Columns.ColumnByFieldName("qMasterID").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center
        gvRR.Columns.ColumnByFieldName("qMasterID").AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
        gvRR.Columns.ColumnByFieldName("qMasterID").VisibleIndex = 2

        gvRR.Columns.ColumnByFieldName("qStockCode").Caption = "Stock Code"
        gvRR.Columns.ColumnByFieldName("qStockCode").OptionsColumn.AllowEdit = False
        gvRR.Columns.ColumnByFieldName("qStockCode").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center
        gvRR.Columns.ColumnByFieldName("qStockCode").AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
        gvRR.Columns.ColumnByFieldName("qStockCode").VisibleIndex = 3

        gvRR.Columns.ColumnByFieldName("FaceValue").Caption = "Total Unit"
        gvRR.Columns.ColumnByFieldName("FaceValue").OptionsColumn.AllowEdit = False
        gvRR.Columns.ColumnByFieldName("FaceValue").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center
        gvRR.Columns.ColumnByFieldName("FaceValue").AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
        gvRR.Columns.ColumnByFieldName("FaceValue").DisplayFormat.FormatType = FormatType.Numeric
        gvRR.Columns.ColumnByFieldName("FaceValue").DisplayFormat.FormatString = "N2"
        gvRR.Columns.ColumnByFieldName("FaceValue").VisibleIndex = 4

        gvRR.Columns.ColumnByFieldName("FreezeUnit").Caption = "Freeze/Unfreeze Unit"
        gvRR.Columns.ColumnByFieldName("FreezeUnit").OptionsColumn.AllowEdit = True
        gvRR.Columns.ColumnByFieldName("FreezeUnit").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center
        gvRR.Columns.ColumnByFieldName("FreezeUnit").AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
        gvRR.Columns.ColumnByFieldName("FreezeUnit").DisplayFormat.FormatType = FormatType.Numeric
        gvRR.Columns.ColumnByFieldName("FreezeUnit").DisplayFormat.FormatString = "N2"
        gvRR.Columns.ColumnByFieldName("FreezeUnit").AppearanceCell.BackColor = Color.LightGoldenrodYellow
        gvRR.Columns.ColumnByFieldName("FreezeUnit").VisibleIndex = 5

        gvRR.Columns.ColumnByFieldName("qFacilityID").Caption = "Facility ID"
        gvRR.Columns.ColumnByFieldName("qFacilityID").OptionsColumn.AllowEdit = False
        gvRR.Columns.ColumnByFieldName("qFacilityID").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center
        gvRR.Columns.ColumnByFieldName("qFacilityID").AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
        gvRR.Columns.ColumnByFieldName("qFacilityID").VisibleIndex = 6

        gvRR.Columns.ColumnByFieldName("qInvType").Caption = "Inv Type"
        gvRR.Columns.ColumnByFieldName("qInvType").OptionsColumn.AllowEdit = False
        gvRR.Columns.ColumnByFieldName("qInvType").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center
        gvRR.Columns.ColumnByFieldName("qInvType").AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
        gvRR.Columns.ColumnByFieldName("qInvType").VisibleIndex = 7

        gvRR.Appearance.FooterPanel.TextOptions.HAlignment = HorzAlignment.Center
        gvRR.Appearance.FooterPanel.Options.UseTextOptions = True
        gvRR.BestFitColumns()
    End Sub

    ''' <summary>
    ''' Does nothing when there are no collateral rows. Otherwise the dialog answer decides the last
    ''' argument to UpdateFreezeControl: Yes passes True and No passes False, and the prompt text
    ''' ties these to changing or keeping the investment type. Cancel leaves everything as it is.
    ''' </summary>
    Private Sub btnUpdate_Click(sender As Object, e As EventArgs) Handles btnUpdate.Click
        If dtFreeze IsNot Nothing AndAlso dtFreeze.Rows.Count >= 1 Then
            Dim dd As DialogResult = MessageBox.Show("Are you sure to freeze / unfreeze?" & vbCrLf &
                                                     "Yes - Sell -> buy back to change Investment Type" & vbCrLf &
                                                     "No - freeze/unfreeze without change Investment Type" & vbCrLf &
                                                     "Cancel - Exit", MYLanguage.Hdr_SaveConfirmation, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            ' The confirmation is shown before the Try, so only the service call, the reload and
            ' the messages are covered by the wait-form cleanup in the Catch block.
            Try
            If dd = DialogResult.Yes Then
                ShowWaitForm(True)
                FendarenServiceRef.FendarenServices.RadarPortFolioService.UpdateFreezeControl(dtFreeze, v_qFacilityID, deAccDate.DateTime, "CSH", True)
                ' Reloading from the service replaces the edited dtFreeze with server data, so the
                ' grid shows the state after the update.
                FillGridviewCollateral(v_qFacilityID)
                ShowWaitForm(False)
                DevExpress.XtraEditors.XtraMessageBox.Show("Freeze Control Event Done.", MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
            ElseIf dd = DialogResult.No Then
                ShowWaitForm(True)
                FendarenServiceRef.FendarenServices.RadarPortFolioService.UpdateFreezeControl(dtFreeze, v_qFacilityID, deAccDate.DateTime, "CSH", False)
                FillGridviewCollateral(v_qFacilityID)
                ShowWaitForm(False)
                DevExpress.XtraEditors.XtraMessageBox.Show("Freeze Control Event Done.", MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            Catch ex As Exception
                ' Closes the wait form before the policy runs, so a failed update does not leave
                ' the splash screen open.
                ShowWaitForm(False)
                If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
            End Try
        End If
    End Sub

#Region "Standard Procedure"
    ''' ------------------------------------------------------------------------
    '''   Procedure Name :   ShowWaitForm
    '''   Parameters     :   bCaption - System.Boolean
    '''   Return Value   :   None
    '''   Date created   :   3/5/2009
    '''   Description    :   This is to open/close "Processing - Please wait..." screen.
    ''' ------------------------------------------------------------------------
    Private Sub ShowWaitForm(ByVal bCaption As Boolean)
        Try
            If bCaption Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                ' Closing first means at most one wait form is open when repeated calls ask for a
                ' new one.
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(FormProcessing), True, True)
            Else
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' ------------------------------------------------------------------------
    '''   Procedure Name :   SetWaitFormText
    '''   Parameters     :   v_sCaption - System.String
    '''                      v_sDesc - System.String
    '''   Return Value   :   None
    '''   Date created   :   8/2/2013
    '''   Description    :   This is to change Wait form caption & description.
    ''' ------------------------------------------------------------------------
    Private Sub SetWaitFormText(ByVal v_sCaption As String, Optional ByVal v_sDesc As String = "")
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormCaption(v_sCaption)
            ' " Please wait..." is always appended. With the default empty description, the text
            ' is just that suffix with a leading space.
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormDescription(v_sDesc & " Please wait...")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' When back-dating is switched off, the accounting date is locked and reset to the business
    ''' date, so btnUpdate then sends the business date.
    ''' </summary>
    Private Sub ceAccDate_CheckedChanged(sender As Object, e As EventArgs) Handles ceAccDate.CheckedChanged
        If ceAccDate.CheckState = CheckState.Checked Then
            deAccDate.Enabled = True
        Else
            deAccDate.Enabled = False
            deAccDate.DateTime = dtBoBizDate
        End If
    End Sub
#End Region


    ''' <summary>
    ''' Stores a product type supplied by the caller in v_producttype.
    ''' </summary>
    Public Sub passID(ByVal v_sProductType As String)
        v_producttype = v_sProductType
    End Sub

End Class
