' Runs a wizard that links base funds and multi-class funds for unit pricing. The user picks a
' multi-class type in cmbType, then whether to edit by base fund or by multi-class fund in
' CmbMode, then the fund in CmbFund. Each combo is enabled only once the one before it is set.
' Leaving the mode page fetches the fund's current links into a selected table, lists the
' candidate funds of the other kind that are not linked elsewhere, and hides the ones already
' selected. Add and Remove edit the selected table and refilter the candidates, Finish sends the
' selected table to the service, and the field i limits page changes to the page a Next or Back
' handler picks.
Imports DevExpress.XtraEditors
Imports FendarenMultilingual.Class_EN_US
Imports DevExpress.XtraWizard
Imports DevExpress.XtraEditors.DXErrorProvider
Imports System.ComponentModel
Imports FendarenServiceRef
Imports DevExpress.XtraEditors.Controls


Public Class FormUnitPricingMultiClassSdf
    ''' <summary>
    ''' Count of page changes let through since a Next or Back handler last reset it;
    ''' SelectedPageChanging allows one and cancels the rest.
    ''' </summary>
    Dim i As Integer = 0
    ''' <summary>
    ''' Candidate multi-class funds for the left grid in by-base-fund mode; its DefaultView filter
    ''' hides the codes already in DTMCListSelected.
    ''' </summary>
    Dim DTMCList As New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
    ''' <summary>
    ''' Links of the chosen base fund: each row holds a multi-class fund in qFundCode and the chosen
    ''' base fund in BaseFundCode.
    ''' </summary>
    Dim DTMCListSelected As New RS_UnitPricing.DsProGenUp.BoAAAUPricingMultiClassSdfDataTable
    Dim DTBaseList As New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
    ''' <summary>
    ''' Links of the chosen multi-class fund: each row holds that fund in qFundCode and a base fund
    ''' in BaseFundCode.
    ''' </summary>
    Dim DTBaseListSelected As New RS_UnitPricing.DsProGenUp.BoAAAUPricingMultiClassSdfDataTable
    ''' <summary>
    ''' Links fetched by GetAssignedMultiClassFund, used only to build its exclusion list.
    ''' </summary>
    Dim DTMCAll As New RS_UnitPricing.DsProGenUp.BoAAAUPricingMultiClassSdfDataTable

    ''' <summary>
    ''' iUPMultiClassType filters CmbFund, and the other two types drive the candidate grids;
    ''' CmbMode_SelectedIndexChanged sets all three.
    ''' </summary>
    Dim iUPMultiClassType As Short
    Dim iBaseFundType As Short
    Dim iMCFundType As Short

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ApplyUIText()
        ' Add any initialization after the InitializeComponent() call.
        AddHandler CmbFund.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbFund.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
    End Sub
    Private Sub LoadCMB(ByVal v_ObjCmb As LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        Try
            ' The control name is upper-cased, so the match ignores its casing; any other combo is
            ' left unloaded.
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBFUND"
                    ' The fund list is restricted to funds whose UPMultiClassType equals the
                    ' current type, for example 5 after choosing the second type and editing by
                    ' multi-class fund; v_sKey is passed on with it.
                    QuickCMBLoad("ALLFUNDSDF", v_ObjCmb, v_sKey, " UPMultiClassType = " & iUPMultiClassType, Nothing, Nothing, Nothing, 0, 0)
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub CmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)

        Try


            ' The ellipsis button reloads the list before opening it, so the list follows the type
            ' chosen last; the delete button clears the value.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                LoadCMB(sender)
                sender.ShowPopup()
            Else
                If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete Then
                    sender.EditValue = ""
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try

            ' Typed text that is not in the list becomes the key for a reload, after which the
            ' popup opens on the new list.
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
    Private Sub LoadFullMCFundListIntoGrid()
        Try
            ' Candidates are funds of the multi-class type minus every code
            ' GetAssignedMultiClassFund returns, so a fund linked elsewhere is not offered.
            DTMCList = FendarenServices.UtilityService.GetLookUpData("qFundCode|FundName", "aaAAAFundCalsavo", Nothing, "UPMultiClassType = " & iMCFundType & " And Not qFundCode IN (" & GetAssignedMultiClassFund("BASE") & ")", Nothing, Nothing)

            ' When no candidate comes back, both grids are unbound, so the selected grid is also
            ' left empty even when DTMCListSelected holds links.
            If DTMCList.Rows.Count > 0 Then
                gcMultiClassFundList.DataSource = DTMCList
                CType(gcMultiClassFundList.FocusedView, DevExpress.XtraGrid.Views.Grid.GridView).BestFitColumns()

                gcMultiClassFundListSelected.DataSource = DTMCListSelected
                CType(gcMultiClassFundListSelected.FocusedView, DevExpress.XtraGrid.Views.Grid.GridView).BestFitColumns()
            Else
                gcMultiClassFundList.DataSource = Nothing
                gcMultiClassFundListSelected.DataSource = Nothing
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub LoadFullBaseFundListIntoGrid()
        Try
            ' Works like the multi-class load with the roles swapped: funds of the base type,
            ' minus the codes returned for the multi-class side.
            DTBaseList = FendarenServices.UtilityService.GetLookUpData("qFundCode|FundName", "aaAAAFundCalsavo", Nothing, "UPMultiClassType = " & iBaseFundType & " And Not qFundCode IN (" & GetAssignedMultiClassFund("MC") & ")", Nothing, Nothing)

            If DTBaseList.Rows.Count > 0 Then
                gcBaseFundList.DataSource = DTBaseList
                CType(gcBaseFundList.FocusedView, DevExpress.XtraGrid.Views.Grid.GridView).BestFitColumns()

                gcBaseFundListSelected.DataSource = DTBaseListSelected
                CType(gcBaseFundListSelected.FocusedView, DevExpress.XtraGrid.Views.Grid.GridView).BestFitColumns()
            Else
                gcBaseFundList.DataSource = Nothing
                gcBaseFundListSelected.DataSource = Nothing
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub FormFundGroupWizard_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Mode and fund stay locked until a type is chosen, which keeps the order type, then
            ' mode, then fund.
            CmbFund.Enabled = False
            CmbMode.Enabled = False
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub CmbMode_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbMode.SelectedIndexChanged
        Try

            ' Each type has a base-fund type and a multi-class type: the first item gives 1 and 2,
            ' the second 4 and 5, the third 3 and 6. iUPMultiClassType takes the base type when
            ' editing by base fund and the multi-class type otherwise, so the third item with mode
            ' 0 gives 3.
            If Me.cmbType.SelectedIndex = 0 Then
                If Me.CmbMode.SelectedIndex = 0 Then
                    iUPMultiClassType = 1
                    iBaseFundType = 1
                    iMCFundType = 2
                    lblStep3.Text = MYLanguage.Str_SelectBaseFundToContinue
                ElseIf Me.CmbMode.SelectedIndex = 1 Then
                    iUPMultiClassType = 2
                    iBaseFundType = 1
                    iMCFundType = 2
                    lblStep3.Text = MYLanguage.Str_SelectMultiClassFundToContinue
                End If
            ElseIf Me.cmbType.SelectedIndex = 1 Then
                If Me.CmbMode.SelectedIndex = 0 Then
                    iUPMultiClassType = 4
                    iBaseFundType = 4
                    iMCFundType = 5
                    lblStep3.Text = MYLanguage.Str_SelectBaseFundToContinue
                ElseIf Me.CmbMode.SelectedIndex = 1 Then
                    iUPMultiClassType = 5
                    iBaseFundType = 4
                    iMCFundType = 5
                    lblStep3.Text = MYLanguage.Str_SelectMultiClassFundToContinue
                End If
            ElseIf Me.cmbType.SelectedIndex = 2 Then
                If Me.CmbMode.SelectedIndex = 0 Then
                    iUPMultiClassType = 3
                    iBaseFundType = 3
                    iMCFundType = 6
                    lblStep3.Text = MYLanguage.Str_SelectBaseFundToContinue
                ElseIf Me.CmbMode.SelectedIndex = 1 Then
                    iUPMultiClassType = 6
                    iBaseFundType = 3
                    iMCFundType = 6
                    lblStep3.Text = MYLanguage.Str_SelectMultiClassFundToContinue
                End If
            End If
            ' With no mode selected none of the branches above run, so the three types keep their
            ' earlier values; the fund is cleared so a value chosen under another type is not
            ' kept.
            CmbFund.Enabled = True
            CmbFund.SetMyValue("")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub Wizard_SelectedPageChanging(ByVal sender As Object, ByVal e As DevExpress.XtraWizard.WizardPageChangingEventArgs) Handles Wizard.SelectedPageChanging
        Try
            ' The first change after i is reset goes through and raises i to 1, and any later
            ' change is cancelled until a handler sets i back to 0. A handler can thus jump to the
            ' page it chooses while the wizard's own step in the same click is blocked.
            If i < 1 Then
                i = i + 1
            Else
                e.Cancel = True
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub Wizard_PrevClick(ByVal sender As Object, ByVal e As DevExpress.XtraWizard.WizardCommandButtonClickEventArgs) Handles Wizard.PrevClick
        Try
            ' Pages are used here by index: 1 is the mode page, 2 the base fund page, 3 the
            ' multi-class fund page and 4 the completion page. Back from the completion page
            ' returns to the page the current mode uses; any other page goes back to index 1.
            If e.Page.Name = "PageMultiClassFund" Then
                i = 0
                Me.Wizard.SelectedPageIndex = 1

            ElseIf e.Page.Name = "PageComplete" Then
                i = 0
                If Me.CmbMode.SelectedIndex = 0 Then
                    Me.Wizard.SelectedPageIndex = 2
                Else
                    Me.Wizard.SelectedPageIndex = 3
                End If

            Else
                i = 0
                Me.Wizard.SelectedPageIndex = 1
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub Wizard_NextClick(ByVal sender As Object, ByVal e As DevExpress.XtraWizard.WizardCommandButtonClickEventArgs) Handles Wizard.NextClick
        Try

            ' If validation fails, i is left as it was, so the wizard's own step may be cancelled
            ' and the page stays put.
            If e.Page.Name = "PageMode" Then
                If Me.CmbMode.SelectedIndex = 0 Then
                    If dvpPageMode.Validate Then
                        i = 0
                        ' EditValue is turned into text here, so this depends on dvpPageMode
                        ' having required a fund.
                        Me.PageBaseFund.DescriptionText = MYLanguage.Str_ChooseMCFundBelongToBaseFund & CmbFund.EditValue.ToString
                        grpFund.Text = MYLanguage.Lbl_BaseFund & " " & CmbFund.EditValue.ToString


                        ' The existing links are fetched first because the grid load binds
                        ' DTMCListSelected and RemoveExistMCFund builds its filter from it. The
                        ' filter has to come after the load, which replaces DTMCList.
                        DTMCListSelected = FendarenServices.UnitPricingService.GetMCSDFByBaseFund(CmbFund.EditValue, "")

                        LoadFullMCFundListIntoGrid()
                        RemoveExistMCFund()

                        Me.Wizard.SelectedPageIndex = 2
                    End If
                ElseIf Me.CmbMode.SelectedIndex = 1 Then
                    If dvpPageMode.Validate Then
                        i = 0
                        Me.PageMultiClasaFund.DescriptionText = MYLanguage.Str_ChooseBaseFundBelongToMCFund & CmbFund.EditValue.ToString
                        grpFundGroup.Text = MYLanguage.Lbl_MultiClassFundCode & " " & CmbFund.EditValue.ToString

                        ' Same order as the base-fund branch: fetch the links, load the base
                        ' candidates, then hide those already linked.
                        DTBaseListSelected = FendarenServices.UnitPricingService.GetMCSDFByMultiClassFund(CmbFund.EditValue, "")

                        LoadFullBaseFundListIntoGrid()
                        RemoveExistBaseFund()

                        Me.Wizard.SelectedPageIndex = 3
                    End If
                End If

            ElseIf e.Page.Name = "PageBaseFund" Then
                i = 0
                Me.Wizard.SelectedPageIndex = 4
            ElseIf e.Page.Name = "PageMultiClassFund" Then
                i = 0
                Me.Wizard.SelectedPageIndex = 4
            Else
                ' On other pages the wizard moves by itself; i is reset so that its step is let
                ' through.
                i = 0
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub Wizard_FinishClick(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Wizard.FinishClick
        Try
            If Me.CmbMode.SelectedIndex = 0 Then
                ' Rows.Count includes rows marked Deleted, so removing a loaded link still
                ' triggers the update even when no row remains visible. The confirmation is shown
                ' even when nothing is sent.
                If DTMCListSelected.Rows.Count > 0 Then
                    FendarenServices.UnitPricingService.UpdateMultiClassCALSAVO(DTMCListSelected)
                End If
            Else
                If DTBaseListSelected.Rows.Count > 0 Then
                    FendarenServices.UnitPricingService.UpdateMultiClassCALSAVO(DTBaseListSelected)
                End If
            End If
            MessageBox.Show(MYLanguage.Str_MultiClassChanegsSaved, MYLanguage.Str_Completed, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub btnMCFundAdd_Click(sender As Object, e As EventArgs) Handles btnMCFundAdd.Click
        Try
            ' The focused row's code is read as grid display text; an empty text, as with no
            ' focused row, leaves everything unchanged.
            If gvMultiClassFundList.GetRowCellDisplayText(gvMultiClassFundList.FocusedRowHandle, "qFundCode") <> String.Empty Then
                Dim sFundCode As String = gvMultiClassFundList.GetRowCellDisplayText(gvMultiClassFundList.FocusedRowHandle, "qFundCode")
                If sFundCode <> String.Empty Then
                    Dim Row As RS_UnitPricing.DsProGenUp.BoAAAUPricingMultiClassSdfRow
                    ' In this mode the picked fund is the multi-class fund and the base fund is
                    ' the one chosen in CmbFund.
                    Row = DTMCListSelected.NewRow
                    Row.qFundCode = sFundCode
                    Row.BaseFundCode = CmbFund.EditValue.ToString
                    Row.KeyInDate = FendarenServices.UtilityService.g_dtSysNow()
                    Row.KeyInBy = SecurityManager.CurrentUser.U_ID
                    DTMCListSelected.Rows.Add(Row)

                    DTMCList.DefaultView.RowFilter = ""
                    ' The view is refiltered from the whole selected table, which hides the fund
                    ' just added from the candidate grid.
                    DTMCList.DefaultView.RowFilter = "qFundCode NOT IN (" & SelectedMCFundList() & ")"
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub btnMCFundRemove_Click(sender As Object, e As EventArgs) Handles btnMCFundRemove.Click
        Try
            If gvMultiClassFundListSelected.GetRowCellDisplayText(gvMultiClassFundListSelected.FocusedRowHandle, "qFundCode") <> String.Empty Then
                Dim sFundCode As String = gvMultiClassFundListSelected.GetRowCellDisplayText(gvMultiClassFundListSelected.FocusedRowHandle, "qFundCode")

                If sFundCode <> String.Empty Then
                    ' This local i hides the page counter field, so the loop leaves the wizard's
                    ' page gating unchanged.
                    Dim i As Integer
                    For i = 0 To DTMCListSelected.Rows.Count - 1
                        If DTMCListSelected(i).RowState <> DataRowState.Deleted Then
                            If DTMCListSelected(i)("qFundCode") = sFundCode Then
                                ' Delete removes a row added in this session outright but only
                                ' marks a row loaded from the service as Deleted, so that row is
                                ' still in the table passed at Finish. Leaving the loop at once
                                ' avoids indexes shifted by a removal, and only the first matching
                                ' row goes.
                                DTMCListSelected(i).Delete()
                                DTMCList.DefaultView.RowFilter = ""
                                DTMCList.DefaultView.RowFilter = "qFundCode NOT IN (" & SelectedMCFundList() & ")"
                                Exit For
                            End If
                        End If
                    Next
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub btnBaseFundAdd_Click(sender As Object, e As EventArgs) Handles btnBaseFundAdd.Click
        Try
            Dim dtchk As New DataTable

            ' The view keeps only current rows with a non-empty fund code, so a link already
            ' present, loaded or added, counts and a removed one does not; a multi-class fund
            ' therefore gets at most one base fund here. The filter stays on the table's default
            ' view afterwards.
            DTBaseListSelected.DefaultView.RowFilter = "qFundCode <> ''"
            dtchk = DTBaseListSelected.DefaultView.ToTable

            If dtchk.Rows.Count <> 0 Then
                MessageBox.Show(MYLanguage.Str_MultiClassCALSAVOValidation, MYLanguage.Str_ValidationError, MessageBoxButtons.OK, MessageBoxIcon.Stop)
                Exit Sub
            End If

            If gvBaseFundList.GetRowCellDisplayText(gvBaseFundList.FocusedRowHandle, "qFundCode") <> String.Empty Then
                Dim sFundCode As String = gvBaseFundList.GetRowCellDisplayText(gvBaseFundList.FocusedRowHandle, "qFundCode")
                If sFundCode <> String.Empty Then
                    Dim Row As RS_UnitPricing.DsProGenUp.BoAAAUPricingMultiClassSdfRow
                    Row = DTBaseListSelected.NewRow
                    ' Roles are reversed from the multi-class grid: the chosen fund is the
                    ' multi-class fund and the picked one is its base fund.
                    Row.qFundCode = CmbFund.EditValue
                    Row.BaseFundCode = sFundCode
                    Row.KeyInDate = FendarenServices.UtilityService.g_dtSysNow()
                    Row.KeyInBy = SecurityManager.CurrentUser.U_ID
                    DTBaseListSelected.Rows.Add(Row)

                    DTBaseList.DefaultView.RowFilter = ""
                    DTBaseList.DefaultView.RowFilter = "qFundCode NOT IN (" & SelectedBaseFundList() & ")"
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub btnBaseFundRemove_Click(sender As Object, e As EventArgs) Handles btnBaseFundRemove.Click
        Try
            ' The selected grid is matched by BaseFundCode because in this mode every row's
            ' qFundCode is the same chosen fund.
            If gvBaseFundListSelected.GetRowCellDisplayText(gvBaseFundListSelected.FocusedRowHandle, "BaseFundCode") <> String.Empty Then
                Dim sFundCode As String = gvBaseFundListSelected.GetRowCellDisplayText(gvBaseFundListSelected.FocusedRowHandle, "BaseFundCode")
                If sFundCode <> String.Empty Then
                    Dim i As Integer
                    For i = 0 To DTBaseListSelected.Rows.Count - 1
                        If DTBaseListSelected(i).RowState <> DataRowState.Deleted Then
                            If DTBaseListSelected(i)("BaseFundCode") = sFundCode Then
                                DTBaseListSelected(i).Delete()
                                DTBaseList.DefaultView.RowFilter = ""
                                DTBaseList.DefaultView.RowFilter = "qFundCode NOT IN (" & SelectedBaseFundList() & ")"
                                Exit For
                            End If
                        End If
                    Next
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub ApplyUIText()
        With MYLanguage
            Wizard.PreviousText = .Btn_WizBack
            Wizard.NextText = .Btn_WizNext
            Wizard.CancelText = .Btn_Cancel
            Wizard.FinishText = .Btn_WizFinish

            Me.Text = .Hdr_MultiClassUPFundCALSAVO
            WelcomeWizardPage.Text = .Hdr_WelcomtoMCUPFundCALSAVOWiz
            WelcomeWizardPage.IntroductionText = .Str_StockSecWizardIntro
            WelcomeWizardPage.ProceedText = .Str_NextPage
            grpMode.Text = .Hdr_SelectMode

            PageBaseFund.Text = .Hdr_EditByBaseFund
            PageMultiClasaFund.Text = .Hdr_EditByMultiClassFund
            PageComplete.Text = .Str_CompletingTheWizard
            PageComplete.FinishText = .Str_CompletionWizardPageFinishText
            PageComplete.ProceedText = .Str_UserReportFinalProceed
            WelcomeWizardPage.ProceedText = .Str_NextPage
            PageMode.Text = .Lbl_PleaseSelectEditMode
            PageMode.DescriptionText = .Str_FirstSelectEditMode

            ' Items are set by position, so their order must stay in step with the indexes tested
            ' in CmbMode_SelectedIndexChanged.
            Me.cmbType.Properties.Items.Item(0) = MYLanguage.Str_UPMCStandard
            Me.cmbType.Properties.Items.Item(1) = MYLanguage.Str_UPMCMCR
            Me.cmbType.Properties.Items.Item(2) = "Multi Class - Unit Ratio"

            ' Index 0 means editing by base fund and 1 by multi-class fund in every wizard handler
            ' that checks CmbMode.
            Me.CmbMode.Properties.Items.Item(0) = MYLanguage.Hdr_EditByBaseFund
            Me.CmbMode.Properties.Items.Item(1) = MYLanguage.Hdr_EditByMultiClassFund
            lblSelMCFund.Text = .Str_CurrentSelMCFund
            lblAvailMCFund.Text = .Str_AvailMCFund
            lblAvailBaseFund.Text = .Str_AvailBaseFund
            lblSelBaseFund.Text = .Str_CurrentSelBaseFund

            Me.lblStep1.Text = MYLanguage.Str_UPMCStep1SelectMCType
            Me.lblStep2.Text = MYLanguage.Str_UPMCStep2SelectEditMode
            Me.lblStep3.Text = MYLanguage.Str_UPMCStep3SelctFundCode

            CmbMode.SuperTip = GetSuperTips(.Stt_Mode, .Stc_Mode)
            CmbFund.SuperTip = GetSuperTips(.Stt_FundCode, .Stc_FundCode)
            Me.cmbType.SuperTip = GetSuperTips(.Stt_UPMultiClassType, .Stc_UPMultiClassType)

            gccMCFundCode.Caption = .Col_FundCode
            gccMCFundName.Caption = .Col_FundName
            gccMCFundCodeSel.Caption = .Col_FundCode

            gccBaseFundCode.Caption = .Col_FundCode
            gccBaseFundName.Caption = .Col_FundName
            gccBaseFundCodeSel.Caption = .Col_FundCode

        End With
    End Sub
    Private Sub RemoveExistMCFund()
        Try
            ' Hides every candidate whose code is already in the selected table.
            Dim ssql As String = SelectedMCFundList()
            If ssql = String.Empty Then
                DTMCList.DefaultView.RowFilter = ""
            Else
                DTMCList.DefaultView.RowFilter = "qFundCode NOT IN (" & ssql & ")"
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub RemoveExistBaseFund()
        Try
            Dim ssql As String = SelectedBaseFundList()
            If ssql = String.Empty Then
                DTBaseList.DefaultView.RowFilter = ""
            Else
                DTBaseList.DefaultView.RowFilter = "qFundCode NOT IN (" & ssql & ")"
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Function SelectedMCFundList() As String
        Dim c As String = "", index As Integer
        For index = 0 To DTMCListSelected.Rows.Count - 1
            If DTMCListSelected(index).RowState <> DataRowState.Deleted Then
                If c <> "" Then c = c & ","
                ' Single quotes in a code are doubled so the list stays a valid filter literal;
                ' rows F1 and O'K give 'F1','O''K'. Deleted rows are skipped so a removed fund
                ' shows up again as a candidate.
                c = c & "'" & Replace(DTMCListSelected(index).qFundCode.ToString, "'", "''") & "'"
            End If
        Next
        ' An empty list becomes '' so the filter reads NOT IN ('') and stays valid.
        If c = "" Then c = "''"
        Return c
    End Function
    Private Function SelectedBaseFundList() As String
        Dim c As String = "", index As Integer
        For index = 0 To DTBaseListSelected.Rows.Count - 1
            If DTBaseListSelected(index).RowState <> DataRowState.Deleted Then
                If c <> "" Then c = c & ","
                ' Reads BaseFundCode since in by-multi-class mode that column holds the linked
                ' base fund.
                c = c & "'" & Replace(DTBaseListSelected(index).BaseFundCode.ToString, "'", "''") & "'"
            End If
        Next
        If c = "" Then c = "''"
        Return c
    End Function
    Private Function GetAssignedMultiClassFund(v_sType As String) As String
        Dim c As String = "", index As Integer
        ' The service is asked with the pattern %% and the chosen fund, and in both modes the
        ' exclusion list is built from the returned links' qFundCode values.
        DTMCAll.Clear()
        DTMCAll = New RS_UnitPricing.DsProGenUp.BoAAAUPricingMultiClassSdfDataTable

        If v_sType = "BASE" Then
            DTMCAll = FendarenServices.UnitPricingService.GetMCSDFByBaseFund("%%", CmbFund.EditValue)
        Else
            DTMCAll = FendarenServices.UnitPricingService.GetMCSDFByMultiClassFund("%%", CmbFund.EditValue)
        End If

        For index = 0 To DTMCAll.Rows.Count - 1
            If DTMCAll(index).RowState <> DataRowState.Deleted Then
                c = c & "'" & Replace(DTMCAll(index).qFundCode.ToString, "'", "''") & "'"
                ' A comma follows every row but the last, so codes A and B give 'A','B'; an empty
                ' result becomes '' as in the other lists.
                If index <> DTMCAll.Rows.Count - 1 Then c = c & ","
            End If
        Next


        If c = "" Then c = "''"
        Return c
    End Function

    Private Sub cmbType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbType.SelectedIndexChanged
        Try

            ' Setting the mode index to -1 can raise CmbMode_SelectedIndexChanged, which enables
            ' the fund combo, so the fund combo is disabled after that.
            Me.CmbMode.Enabled = True
            Me.CmbMode.SelectedIndex = -1
            Me.CmbFund.SetMyValue("")
            Me.CmbFund.Enabled = False

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
