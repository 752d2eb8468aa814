' Runs a DevExpress wizard that creates vetoes or edits how vetoes are linked to funds and stocks.
' The first page picks a mode and, for edit, a fund, stock or veto. Its lookup combos load their
' lists from the utility service only when opened or typed into. A validating pass sets the shared
' bValidate gate and the sVetoAction string, and each Next and page change reads both. Next loads
' paired available and already-linked grids, SelectedPageChanging steers around the pages that the
' action skips, and Finish saves fund links, stock links or both.
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraWizard
Imports FendarenServiceRef
Partial Public Class FormVetoWizard
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Initialization process"
    ''' <summary>
    ''' Gate written only by VetoPage_PageValidating; while it is False, NextClick marks the click
    ''' handled and SelectedPageChanging cancels any page change, forward or backward.
    ''' </summary>
    Dim bValidate As Boolean = True
    ''' <summary>
    ''' Available-item tables for the left-hand grids; NextClick replaces each one with a fresh
    ''' service result, and a RowFilter on its default view hides codes already linked.
    ''' </summary>
    Dim DTFund As New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
    Dim DTStock As New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
    Dim DTVeto As New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
    ''' <summary>
    ''' Already-linked rows bound to the right-hand grids; in edit-by-fund or edit-by-stock mode one
    ''' of these is filtered by the chosen fund or stock instead of by a veto.
    ''' </summary>
    Dim DTFundVeto As New RS_SDFCompliance.dsSDFCompliance._VetoFundDataTable
    Dim DTStockVeto As New RS_SDFCompliance.dsSDFCompliance._VetoStockDataTable
    ''' <summary>
    ''' Wiring is shared: the four lookup combos use one pair of handlers that branch on the
    ''' control's name, and all add and remove buttons and list double-clicks go through
    ''' AddandRemoveGridDetails.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        Me.ApplyUIText()
        ' ProcessNewValue fires when text typed into a combo is not in its current list, and the
        ' handler reloads that list filtered by the typed text.
        AddHandler CmbStep3Fund.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler CmbStep3Stock.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler CmbVetoStp2.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler CmbStep3Veto.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler CmbStep3Fund.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler CmbStep3Stock.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler CmbVetoStp2.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler CmbStep3Veto.ButtonPressed, AddressOf comboControl_ButtonPressed
        ' Fund, veto and stock add and remove buttons and both grids of each pair share
        ' AddandRemoveGridDetails, so that handler must tell them apart by sender.
        AddHandler btnVetoFundAdd.Click, AddressOf AddandRemoveGridDetails
        AddHandler btnVetoFundRemove.Click, AddressOf AddandRemoveGridDetails
        AddHandler btnVetoAdd.Click, AddressOf AddandRemoveGridDetails
        AddHandler btnVetoRemove.Click, AddressOf AddandRemoveGridDetails
        AddHandler btnVetoStockAdd.Click, AddressOf AddandRemoveGridDetails
        AddHandler btnVetoStockRemove.Click, AddressOf AddandRemoveGridDetails
        AddHandler gcFundList.DoubleClick, AddressOf AddandRemoveGridDetails
        AddHandler gcFundListSelected.DoubleClick, AddressOf AddandRemoveGridDetails
        AddHandler gcStockList.DoubleClick, AddressOf AddandRemoveGridDetails
        AddHandler gcStockListSelected.DoubleClick, AddressOf AddandRemoveGridDetails
        AddHandler gcVetoList.DoubleClick, AddressOf AddandRemoveGridDetails
        AddHandler gcVetoListSelected.DoubleClick, AddressOf AddandRemoveGridDetails
        ''Enable Sector Selection
        AddHandler GVStockSelected.CustomDrawCell, AddressOf ChangeCellControl
        ' Selected-link views for stocks and funds, and both veto-for views, get custom cell
        ' drawing and a click handler, with the stock click handler or the fund click handler
        ' attached to each.
        AddHandler GVStockSelected.Click, AddressOf SectorForStock
        AddHandler GVFundSelected.CustomDrawCell, AddressOf ChangeCellControl
        AddHandler GVFundSelected.Click, AddressOf SectorForFund
        AddHandler GVVetoForFund.CustomDrawCell, AddressOf ChangeCellControl
        AddHandler GVVetoForFund.Click, AddressOf SectorForFund
        AddHandler GVVetoForStock.CustomDrawCell, AddressOf ChangeCellControl
        AddHandler GVVetoForStock.Click, AddressOf SectorForStock
    End Sub
#End Region
    ''' <summary>
    ''' Resets the first page to a blank state: only the mode combo stays visible, and the later
    ''' combos and labels appear once CmbVetoMode and CmbStep2Edit select something.
    ''' </summary>
    Sub init()
        CmbVetoMode.Text = "" '' Should set the text after the list is loaded
        CmbStep2Edit.Text = "" '' Should set the text after the list is loaded
        CmbStep2Edit.Visible = False

        CmbStep3Fund.Text = ""
        CmbStep3Fund.Visible = False

        CmbStep3Stock.Visible = False
        CmbVetoStp2.Visible = False
        CmbStep3Veto.Visible = False

        lblStep2.Visible = False
        lblStep3.Visible = False
    End Sub

    ''' <summary>
    ''' Index 0 is the create path and any other index is edit; the step 3 controls are hidden in
    ''' both branches, so changing mode hides any combo left over from a previous choice.
    ''' </summary>
    Private Sub CmbVetoMode_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbVetoMode.SelectedIndexChanged

        If CmbVetoMode.SelectedIndex = 0 Then
            lblStep2.Text = MYLanguage.Str_PlsSelectCreateVeto
            lblStep2.Visible = True

            CmbVetoStp2.Visible = True
            CmbStep2Edit.Visible = False

            lblStep3.Text = MYLanguage.Str_PlsSelectCreateVetoType
            ' The step 3 prompt is prepared but kept hidden, as the create path shows only the
            ' CmbVetoStp2 veto picker.
            lblStep3.Visible = False
            CmbStep3Veto.Visible = False
            CmbStep3Fund.Visible = False
            CmbStep3Stock.Visible = False
            sVetoAction = "VetoCreate"

        Else
            ' No action is set here for edit; sVetoAction stays as it was until CmbStep2Edit picks
            ' fund, stock or veto.
            lblStep2.Text = MYLanguage.Str_PlsSelectEditMode
            lblStep2.Visible = True
            CmbVetoStp2.Visible = False

            CmbStep2Edit.Visible = True
            lblStep3.Visible = False
            CmbStep3Veto.Visible = False
            CmbStep3Fund.Visible = False
            CmbStep3Stock.Visible = False
        End If

    End Sub

    Private Sub CmbStep2Edit_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbStep2Edit.SelectedIndexChanged

        ' Index 0, 1 and 2 map to EditbyFund, EditbyStock and EditbyVeto, and each shows only its
        ' own step 3 combo so exactly one picker is visible.
        Select Case CmbStep2Edit.SelectedIndex
            Case 0
                lblStep3.Text = MYLanguage.Str_VetoStep3SelectFund
                lblStep3.Visible = True
                CmbStep3Fund.Visible = True
                CmbStep3Stock.Visible = False
                CmbStep3Veto.Visible = False
                sVetoAction = "EditbyFund"
            Case 1
                lblStep3.Text = MYLanguage.Str_VetoStep3SelectStock
                lblStep3.Visible = True
                CmbStep3Stock.Visible = True
                CmbStep3Fund.Visible = False
                CmbStep3Veto.Visible = False
                sVetoAction = "EditbyStock"

            Case 2
                lblStep3.Text = MYLanguage.Str_VetoStep3SelectVeto
                lblStep3.Visible = True
                CmbStep3Veto.Visible = True
                CmbStep3Fund.Visible = False
                CmbStep3Stock.Visible = False
                sVetoAction = "EditbyVeto"
        End Select


    End Sub


    ''' <summary>
    ''' Fills a lookup combo from the utility service, choosing the field list, headers, widths and
    ''' source table by the control's Name; v_skey is Nothing when the dropdown opens and holds the
    ''' typed text when called from ProcessNewValue.
    ''' </summary>
    Private Sub LoadCmbCtrl(ByVal v_ObjCtrl As LookUpEdit, Optional ByVal v_skey As String = Nothing)
        Dim sFields As String
        Dim sHead As String
        Dim sWidth As String
        Dim dt As New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
        Try

            '' load combo (Code and name) based on table name
            Select Case v_ObjCtrl.Name
                Case "CmbStep3Fund"
                    sFields = "qFundCode|FundName"
                    sHead = "Fund Code|Fund Name"
                    sWidth = "100|250"
                    ' Fields, headers and widths are pipe-separated lists that line up by
                    ' position, e.g. the qFundCode column gets header Fund Code and width 100.
                    dt = FendarenServices.UtilityService.GetLookUpData(sFields, "aaAAAFundSdf", v_skey, "Inactive =0 and ShadowFlag =0", Nothing, Nothing)
                    SetCMB(v_ObjCtrl, dt, sFields, sHead, sWidth, 0, 0)

                Case "CmbStep3Stock"
                    sFields = "qStockCode|StockName"
                    sHead = "Stock Code|Stock Name"
                    sWidth = "100|250"
                    dt = FendarenServices.UtilityService.GetLookUpData(sFields, "aaAAASecuritySdf", v_skey, "", Nothing, Nothing)
                    SetCMB(v_ObjCtrl, dt, sFields, sHead, sWidth, 1, 0)

                ' Both veto combos share one list; the third column Ve_VetoType is what NextClick
                ' later reads through GetColumnValue.
                Case "CmbVetoStp2", "CmbStep3Veto" ''Creating Veto Action
                    sFields = "Ve_Veto|Ve_Description|Ve_VetoType"
                    sHead = "Veto| Veto Description| Veto Type"
                    sWidth = "100|250|100"
                    dt = FendarenServices.UtilityService.GetLookUpData(sFields, "_Veto", v_skey, "", Nothing, Nothing)
                    SetCMB(v_ObjCtrl, dt, sFields, sHead, sWidth, 1, 0)

                Case "cmbStp3VetoType"
                    sFields = "VetoType|VetoTypeDesc"
                    sHead = "Veto Type| Veto Type Description"
                    sWidth = "100|250"
                    dt = FendarenServices.UtilityService.GetLookUpData(sFields, "_VetoType", v_skey, Nothing, Nothing, "VetoType")
                    SetCMB(v_ObjCtrl, dt, sFields, sHead, sWidth, 1, 0)

            End Select

        Catch ex As Exception
            ' The exception policy decides whether to rethrow; when it returns False the error is
            ' absorbed and the handler just ends.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub
    ''' <summary>
    ''' Relies on late binding through sender, so the same handler can call showpopup on whichever
    ''' combo raised the event.
    ''' </summary>
    Private Sub comboControl_ButtonPressed(ByVal sender As Object, ByVal e As ButtonPressedEventArgs)
        Try

            If e.Button.Kind = ButtonPredefines.Down Then
                ' The list is reloaded without a key on every dropdown press, so each opening
                ' shows the full current data from the service before the popup opens.
                LoadCmbCtrl(sender)
                sender.showpopup()
            End If

            ' The glyph button on the two veto combos opens a new veto record through AutoWizard;
            ' on the fund and stock combos it does nothing.
            If e.Button.Kind = ButtonPredefines.Glyph Then
                Select Case sender.name
                    Case "CmbVetoStp2", "CmbStep3Veto"
                        AutoWizard.ShowNewRecord("I_Veto")
                End Select
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub comboControl_ProcessNewValue(sender As System.Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' Comparing a string to Nothing treats Nothing as empty, so an empty combo text skips
            ' the reload.
            If sender.text <> Nothing Then
                LoadCmbCtrl(sender, sender.text)
                sender.showpopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


#Region "Finish WizardClick"
    ''' <summary>
    ''' Saves according to sVetoAction: a created veto or one edited directly has both fund and
    ''' stock links, while fund or stock edits touch only their own side. The success message is
    ''' skipped when an update throws, because control jumps to Catch.
    ''' </summary>
    Private Sub WizardVetoControl_FinishClick(sender As Object, e As CancelEventArgs) Handles WizardVetoControl.FinishClick
        Try
            Select Case sVetoAction
                Case "VetoCreate", "EditbyVeto"
                    UpdateFundVeto()
                    UpdateStockVeto()
                Case "EditbyFund"
                    UpdateFundVeto()
                Case "EditbyStock"
                    UpdateStockVeto()
            End Select

            MsgBox(MYLanguage.Str_VetoSavedSuccess, MsgBoxStyle.Information, MYLanguage.Str_SaveSuccessfully)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    ''' <summary>
    ''' Builds the grids for the next page from the veto, fund or stock chosen on VetoPage; e.Page
    ''' is the page being left, so each block loads data for the page that follows it.
    ''' </summary>
    Private Sub WizardVetoControl_NextClick(sender As Object, e As WizardCommandButtonClickEventArgs) Handles WizardVetoControl.NextClick
        Try
            ' The gate is read for the page as it stands now, not as the last Next left it.
            If e.Page Is VetoPage Then VetoPage_PageValidating(VetoPage, Nothing)
            ' Marking the click handled keeps the wizard on the current page when validation
            ' failed.
            If bValidate = False Then
                e.Handled = True
                Exit Sub
            End If
            Select Case sVetoAction
                Case "VetoCreate", "EditbyVeto"
                    If sVetoAction = "VetoCreate" Then
                        sVetoChose = CmbVetoStp2.Text.ToString
                        ' The veto name is taken from the combo's display text and its type from
                        ' the Ve_VetoType column of the selected row, and both feed the group box
                        ' headers.
                        sVetoTypeChose = CmbVetoStp2.GetColumnValue("Ve_VetoType")
                    Else
                        sVetoChose = CmbStep3Veto.Text.ToString
                        sVetoTypeChose = CmbStep3Veto.GetColumnValue("Ve_VetoType")
                    End If
                    If e.Page.Name = "VetoPage" Then
                        grpFundVeto.Text = String.Format(MYLanguage.Hdr_FundVeto, sVetoChose, sVetoTypeChose)
                        ' Linked funds are fetched for the chosen veto with "%%" passed as the
                        ' fund criterion.
                        DTFundVeto = FendarenServices.SDFComplianceService.GetVetoFundbyCriteria("%%", sVetoChose)

                        DTFund = FendarenServices.UtilityService.GetLookUpData("qFundCode|FundName", "aaAAAFundSdf", Nothing, Nothing, Nothing, "qFundCode")
                        ' The already-linked fund codes, joined by ConverttoString, go into a NOT
                        ' IN filter so a fund cannot appear in both the available and selected
                        ' grids.
                        DTFund.DefaultView.RowFilter = " qFundCode not in (" & ConverttoString(DTFundVeto, "VF_FundCode", "'") & ")"

                        gcFundList.DataSource = DTFund
                        gcFundListSelected.DataSource = DTFundVeto
                        GVFund.BestFitColumns()
                        GVFundSelected.BestFitColumns()
                    End If

                    ' Leaving the fund page loads the stock page the same way, with the stock link
                    ' table filtered by the same veto.
                    If e.Page.Name = "PgVetoFund" Then
                        grpStockVeto.Text = String.Format(MYLanguage.Hdr_VetoStock, sVetoChose, sVetoTypeChose)
                        DTStockVeto = FendarenServices.SDFComplianceService.GetVetoStockbyCriteria("%%", sVetoChose)
                        DTStock = FendarenServices.UtilityService.GetLookUpData("qStockCode|StockName", "aaAAASecuritySdf", Nothing, Nothing, Nothing, "qStockCode")
                        DTStock.DefaultView.RowFilter = " qStockCode not in (" & ConverttoString(DTStockVeto, "VS_StockCode", "'") & ")"
                        gcStockList.DataSource = DTStock
                        gcStockListSelected.DataSource = DTStockVeto
                        GVStock.BestFitColumns()
                        GVStockSelected.BestFitColumns()

                    End If
                ' Edit-by-fund reuses the veto list grids on pgVetoSetting: available vetoes on
                ' the left, and on the right this fund's existing links shown through the
                ' fund-specific view.
                Case "EditbyFund"
                    If e.Page.Name = "VetoPage" Then
                        grpVetoList.Text = MYLanguage.Hdr_SelectVetoFund & CmbStep3Fund.Text.ToString
                        ' The selected grid is shared by fund and stock editing, so its MainView
                        ' is switched before binding, which lets the fund link columns match the
                        ' bound table.
                        gcVetoListSelected.MainView = GVVetoForFund
                        DTFundVeto = FendarenServices.SDFComplianceService.GetVetoFundbyCriteria(CmbStep3Fund.Text.ToString, "%%")
                        DTVeto = FendarenServices.UtilityService.GetLookUpData("Ve_Veto|Ve_Description|Ve_VetoType", "_Veto", Nothing, Nothing, Nothing, "Ve_Veto")
                        ' Vetoes already linked to this fund are hidden from the available list,
                        ' using the VF_Veto column of the link table.
                        DTVeto.DefaultView.RowFilter = " Ve_Veto not in (" & ConverttoString(DTFundVeto, "VF_Veto", "'") & ")"
                        gcVetoList.DataSource = DTVeto
                        gcVetoListSelected.DataSource = DTFundVeto
                        GVVeto.BestFitColumns()
                        GVVetoForFund.BestFitColumns()
                    End If
                Case "EditbyStock"
                    If e.Page.Name = "VetoPage" Then
                        grpVetoList.Text = MYLanguage.Hdr_SelectVetoStock & CmbStep3Stock.Text.ToString
                        ' Same layout as edit-by-fund, but the grid uses the stock view and the
                        ' VS_ columns of the stock link table.
                        gcVetoListSelected.MainView = GVVetoForStock
                        DTStockVeto = FendarenServices.SDFComplianceService.GetVetoStockbyCriteria(CmbStep3Stock.Text.ToString, "%%")
                        DTVeto = FendarenServices.UtilityService.GetLookUpData("Ve_Veto|Ve_Description|Ve_VetoType", "_Veto", Nothing, Nothing, Nothing, "Ve_Veto")
                        DTVeto.DefaultView.RowFilter = " Ve_Veto not in (" & ConverttoString(DTStockVeto, "VS_Veto", "'") & ")"
                        gcVetoList.DataSource = DTVeto
                        gcVetoListSelected.DataSource = DTStockVeto
                        GVVeto.BestFitColumns()
                        GVVetoForStock.BestFitColumns()
                    End If
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

#End Region
#Region "Page Validation"
    ''' <summary>
    ''' Also called directly from NextClick with a Nothing argument, so it must not read e. It sets
    ''' both bValidate and sVetoAction from the current combo selections.
    ''' </summary>
    Private Sub VetoPage_PageValidating(ByVal sender As Object, ByVal e As WizardPageValidatingEventArgs) Handles VetoPage.PageValidating
        Try
            ' Starts from True, so a pass that matches no branch below leaves the gate open.
            bValidate = True

            ' No mode chosen yet: the gate closes silently with no message.
            If CmbVetoMode.Text = "" Then
                bValidate = False
                Exit Sub
            End If
            If CmbVetoMode.SelectedIndex = 0 Then
                dvpCreateNew.Validate()
                ' The create-new validation result becomes the gate, and sVetoAction is set here,
                ' so it no longer depends on the order of combo events.
                bValidate = dvpCreateNew.Validate
                sVetoAction = "VetoCreate"

            Else
                ' Each edit mode has its own validation provider, and only the one for the chosen
                ' mode decides the gate.
                Select Case CmbStep2Edit.SelectedIndex
                    Case 0
                        bValidate = dvpVetoEditbyFund.Validate()
                        sVetoAction = "EditbyFund"
                    Case 1
                        bValidate = dvpVetoEditbyStock.Validate()
                        sVetoAction = "EditbyStock"
                    Case 2
                        bValidate = dvpVetoEditbyVeto.Validate()
                        sVetoAction = "EditbyVeto"
                    Case -1  ' The ComboBox has no selection
                        ' Display your validator's text, so that the user 
                        ' can see the validation failed
                        dvpVetoEditbyFund.Validate()
                        dvpVetoEditbyStock.Validate()
                        dvpVetoEditbyVeto.Validate()
                        ' With no edit mode chosen, all three providers run so their error hints
                        ' show, and the gate is closed explicitly.
                        bValidate = False
                        MsgBox(MYLanguage.Str_EditModeEmptyContent, MsgBoxStyle.Exclamation, MYLanguage.Str_EditModeEmpty)
                End Select
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
#End Region
#Region "Page Changing"
    ''' <summary>
    ''' Runs on each page change after NextClick. It cancels the move when the gate is closed and
    ''' otherwise replaces e.Page so that the pages the current action does not use are skipped.
    ''' </summary>
    Private Sub WizardVetoControl_SelectedPageChanging(ByVal sender As Object, ByVal e As DevExpress.XtraWizard.WizardPageChangingEventArgs) Handles WizardVetoControl.SelectedPageChanging

        Try
            'Validate a page before its changed
            If bValidate = False Then
                e.Cancel = True
                Exit Sub
            End If

            Select Case sVetoAction
                Case "VetoCreate", "EditbyVeto"
                    ' In create and edit-by-veto, pgVetoSetting is never shown. Going forward
                    ' jumps to the completion page, and going back jumps to the stock page.
                    If e.Page.Name = "pgVetoSetting" Then
                        If e.Direction = Direction.Forward Then
                            e.Page = CompletionWizardPage
                        Else
                            e.Page = PgVetoStock
                        End If
                    End If

                Case "EditbyFund", "EditbyStock"
                    ' In edit-by-fund and edit-by-stock, the fund and stock pages are skipped.
                    ' Going forward onto them lands on pgVetoSetting, which holds the veto list
                    ' grids, and going back onto them lands on VetoPage.
                    If e.Page.Name = "PgVetoFund" And e.Direction = Direction.Forward Then
                        e.Page = pgVetoSetting
                    End If
                    ' Backing up from pgVetoSetting in fund or stock edit lands on PgVetoStock
                    ' first, so that move is sent straight back to VetoPage.
                    If e.Page.Name = "PgVetoStock" And e.Direction = Direction.Backward Then
                        e.Page = VetoPage
                    End If


                ' No action chosen yet: a backward move onto the fund page is blocked, which keeps
                ' the wizard from entering the flow before a mode is set.
                Case Nothing
                    If e.Page.Name = "PgVetoFund" And e.Direction = Direction.Backward Then
                        e.Cancel = True
                    End If
            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

#End Region

End Class
