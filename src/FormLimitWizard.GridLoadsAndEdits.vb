' Loads SDF compliance limit data from FendarenServices into DevExpress grids, one loader per
' limit category, mostly keyed by the text in CmbStep2. Each editor reads key cells from the
' focused grid row, opens the matching modal dialog, disposes it and then reloads its grid so
' saved changes appear. The wizard's Next click on the first page picks a loader and a target page
' index from RadioGrpStep1's selected index. A shared counter i, reset to 0 before each jump, lets
' SelectedPageChanging allow exactly one page change and cancel the next. Every method hands
' exceptions to ExceptionPolicy under "PresentationPolicy" and rethrows only when the policy
' returns True.
Imports FendarenServiceRef
Imports DevExpress.XtraEditors

Partial Public Class FormLimitWizard
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Shows fund-level and fund-group-level limits for one limit type in a single grid by merging
    ''' both service tables into the fund table's type. Group rows are copied field by field and
    ''' tagged, and a readable LimitClass description is added to every row.
    ''' </summary>
    Private Sub LoadGridLimitType()

        Try
            Dim dtblLimitFundLimitType As RS_SDFCompliance.dsSDFCompliance._Limit_FundLimitTypeDataTable
            ' Both queries use the same CmbStep2 text, so the merged grid always shows a single
            ' limit type.
            dtblLimitFundLimitType = FendarenServices.SDFComplianceService.GetFundLimitTypeByLimitType(CmbStep2.Text())

            Dim dtblLimitFundGroupLimitType As RS_SDFCompliance.dsSDFCompliance._Limit_FundGrpLimitTypeDataTable
            dtblLimitFundGroupLimitType = FendarenServices.SDFComplianceService.GetFundGrpLimitTypeByLimitType(CmbStep2.Text())

            Dim myNewColumnLF As DataColumn
            ' Fund and SourceType are added before group rows are merged, so the detached rows
            ' built below already have these columns to fill.
            myNewColumnLF = New DataColumn("Fund")
            myNewColumnLF.DataType = System.Type.GetType("System.String")
            dtblLimitFundLimitType.Columns.Add(myNewColumnLF)

            Dim myNewColumnLFG As DataColumn
            myNewColumnLFG = New DataColumn("SourceType")
            myNewColumnLFG.DataType = System.Type.GetType("System.String")
            dtblLimitFundLimitType.Columns.Add(myNewColumnLFG)

            ' Runs before any group row is appended, so only rows returned by the fund query are
            ' tagged "Fund" and get Fund copied from qFundCode.
            For intLF As Integer = 0 To dtblLimitFundLimitType.Rows.Count - 1
                CType(dtblLimitFundLimitType.Rows(intLF), RS_SDFCompliance.dsSDFCompliance._Limit_FundLimitTypeRow)("Fund") = CType(dtblLimitFundLimitType.Rows(intLF), RS_SDFCompliance.dsSDFCompliance._Limit_FundLimitTypeRow).qFundCode
                CType(dtblLimitFundLimitType.Rows(intLF), RS_SDFCompliance.dsSDFCompliance._Limit_FundLimitTypeRow)("SourceType") = "Fund"
            Next
            For intLFG As Integer = 0 To dtblLimitFundGroupLimitType.Rows.Count - 1
                Dim drowLFG As DataRow
                ' New_Limit_FundLimitTypeRow creates a row with the table's current schema,
                ' including the added columns. The row is not part of the table until Rows.Add
                ' below.
                drowLFG = dtblLimitFundLimitType.New_Limit_FundLimitTypeRow()
                ' The "(G) " prefix marks group rows in qFundCode while Fund keeps the bare code.
                ' For example, group code ABC becomes qFundCode "(G) ABC", Fund "ABC" and
                ' SourceType "Fund Group".
                drowLFG("qFundCode") = "(G) " & dtblLimitFundGroupLimitType(intLFG).qFundGrpCode
                drowLFG("LimitType") = dtblLimitFundGroupLimitType(intLFG).LimitType
                drowLFG("Limit_MIN") = dtblLimitFundGroupLimitType(intLFG).Limit_MIN
                drowLFG("Limit_MAX") = dtblLimitFundGroupLimitType(intLFG).Limit_MAX
                drowLFG("ThresHold") = dtblLimitFundGroupLimitType(intLFG).ThresHold
                drowLFG("ValueField") = dtblLimitFundGroupLimitType(intLFG).ValueField
                drowLFG("Denominator") = dtblLimitFundGroupLimitType(intLFG).Denominator
                drowLFG("DenoUDV") = dtblLimitFundGroupLimitType(intLFG).DenoUDV
                drowLFG("ActiveFlag") = dtblLimitFundGroupLimitType(intLFG).ActiveFlag
                drowLFG("NonStandardFlag") = dtblLimitFundGroupLimitType(intLFG).NonStandardFlag
                drowLFG("LimitClass") = dtblLimitFundGroupLimitType(intLFG).LimitClass
                drowLFG("qEcoViewCode") = dtblLimitFundGroupLimitType(intLFG).qEcoViewCode
                drowLFG("KeyInDate") = dtblLimitFundGroupLimitType(intLFG).KeyInDate
                drowLFG("KeyInBy") = dtblLimitFundGroupLimitType(intLFG).KeyInBy
                drowLFG("Fund") = dtblLimitFundGroupLimitType(intLFG).qFundGrpCode
                drowLFG("SourceType") = "Fund Group"
                dtblLimitFundLimitType.Rows.Add(drowLFG)
            Next

            ' LimitClassDesc is added after the merge, so the loop below labels fund rows and
            ' group rows alike.
            Dim myNewColumnLFD As DataColumn
            myNewColumnLFD = New DataColumn("LimitClassDesc")
            myNewColumnLFD.DataType = System.Type.GetType("System.String")
            dtblLimitFundLimitType.Columns.Add(myNewColumnLFD)
            For intLTCD As Integer = 0 To dtblLimitFundLimitType.Rows.Count - 1
                ' Only LimitClass values 0, 1 and 2 get a label. A row with any other value keeps
                ' LimitClassDesc empty.
                Select Case dtblLimitFundLimitType(intLTCD).LimitClass
                    Case 0
                        CType(dtblLimitFundLimitType.Rows(intLTCD), RS_SDFCompliance.dsSDFCompliance._Limit_FundLimitTypeRow)("LimitClassDesc") = "Normal"
                    Case 1
                        CType(dtblLimitFundLimitType.Rows(intLTCD), RS_SDFCompliance.dsSDFCompliance._Limit_FundLimitTypeRow)("LimitClassDesc") = "Cash Special"
                    Case 2
                        CType(dtblLimitFundLimitType.Rows(intLTCD), RS_SDFCompliance.dsSDFCompliance._Limit_FundLimitTypeRow)("LimitClassDesc") = "All"
                End Select

            Next
            ' Clearing DataSource first makes the grid drop the old table before the freshly built
            ' one is bound.
            GridLimitType.DataSource = Nothing
            GridLimitType.DataSource = dtblLimitFundLimitType
            ' BestFitColumns sizes columns to the bound content, so it must run after the
            ' DataSource assignment.
            GridViewLimitType.BestFitColumns()
        Catch ex As Exception
            ' When the policy returns True, Throw rethrows the same exception with its stack
            ' trace. Otherwise the error is swallowed, and a failure before the binding lines
            ' leaves the grid showing its previous data.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub
    Private Sub LoadGridLimitSecurity()

        Try
            Dim dtblLimitStockAttribute As RS_SDFCompliance.dsSDFCompliance._Limit_StockAttributeDataTable
            ' Here CmbStep2's text is passed as a stock code rather than a limit type.
            dtblLimitStockAttribute = FendarenServices.SDFComplianceService.GetStockAttributeByStockCode(CmbStep2.Text())
            GridLimitSecurity.DataSource = Nothing
            GridLimitSecurity.DataSource = dtblLimitStockAttribute
            GridViewLS.BestFitColumns()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub
    Private Sub LoadGridLimitSecurityAttribute()

        Try
            Dim dtblLimitTenor As RS_SDFCompliance.dsSDFCompliance._Limit_StockAttribute_StockNameDataTable
            ' Needs both selections, stock name from CmbStep2 and attribute from CmbAttribute,
            ' which is why NextClick validates dvpAttribute before calling this.
            dtblLimitTenor = FendarenServices.SDFComplianceService.GetStockAttributeByLTAttributeStockName(CmbStep2.Text(), CmbAttribute.Text)
            GridLimitSecurityAttribute.DataSource = Nothing
            GridLimitSecurityAttribute.DataSource = dtblLimitTenor
            GridViewLSA.BestFitColumns()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub
    Private Sub LoadGridTransactionLimit()

        Try
            Dim dtblTransactionLimit As New RS_SDFCompliance.dsSDFCompliance._Limit_TransactionLimitSdfDataTable
            ' The table is filtered by CmbStep2's text as the user, matching EditLimitTransaction,
            ' which passes the same text as UserID.
            dtblTransactionLimit = FendarenServices.SDFComplianceService.Get_Limit_TransactionLimit_User(CmbStep2.Text())
            GridLimitTransaction.DataSource = Nothing
            GridLimitTransaction.DataSource = dtblTransactionLimit
            GridViewLTL.BestFitColumns()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub
    Private Sub LoadGridPriceLimit()

        Try
            Dim dtblPriceLimit As New RS_SDFCompliance.dsSDFCompliance._Limit_PriceLimitSdfDataTable
            ' Price limits are fetched unfiltered, so CmbStep2 plays no part here. NextClick lets
            ' option 6 through without selection validation for the same reason.
            dtblPriceLimit = FendarenServices.SDFComplianceService.Get_Limit_PriceLimit
            Dim myNewColumn As DataColumn
            myNewColumn = New DataColumn("StockName")
            myNewColumn.DataType = System.Type.GetType("System.String")
            dtblPriceLimit.Columns.Add(myNewColumn)
            For i As Integer = 0 To dtblPriceLimit.Rows.Count - 1
                ' Makes one UtilityService call per row to look up the stock name by qStockCode,
                ' so load time grows with the number of price-limit rows.
                CType(dtblPriceLimit.Rows(i), RS_SDFCompliance.dsSDFCompliance._Limit_PriceLimitSdfRow)("StockName") = FendarenServices.UtilityService.GetDesc("StockName", "aaAAASecuritySdf", "qStockCode", dtblPriceLimit(i).qStockCode, "")
            Next

            GridLimitPrice.DataSource = Nothing
            GridLimitPrice.DataSource = dtblPriceLimit
            GridViewLPL.BestFitColumns()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub
    Private Sub LoadGridTenorLimit()

        Try
            Dim dtblTenorLimit As New RS_SDFCompliance.dsSDFCompliance._Limit_TenorLimitSdfDataTable
            dtblTenorLimit = FendarenServices.SDFComplianceService.Get_Limit_TenorLimitByFund(CmbStep2.Text())
            GridLimitTenor.DataSource = Nothing
            GridLimitTenor.DataSource = dtblTenorLimit
            GridViewLTenor.BestFitColumns()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub
    Private Sub LoadEmailAlertList()

        Try
            ' CBool needs the setting to read as a boolean or number. Any other text raises
            ' InvalidCastException, which goes to the policy handler below.
            If CBool(FendarenServices.UtilityService.GetCompanySetting("DailyThresHold")) Then
                ChkDailyThresholdAlert.CheckState = CheckState.Checked
            Else
                ChkDailyThresholdAlert.CheckState = CheckState.Unchecked
            End If
            ' ResetText empties the box so that setting SelectedText inserts the stored alert
            ' level as the whole text instead of adding it to the old text.
            CmbThresholdAlertLevel.ResetText()
            CmbThresholdAlertLevel.SelectedText = FendarenServices.UtilityService.GetCompanySetting("DailyThresholdAlertLevel")
            Dim dtblEmailAlertList As New RS_SDFCompliance.dsSDFCompliance._Limit_EmailAlertListSdfDataTable
            ' "DT" selects the daily-threshold recipients. EditEmailRecipient opens its dialog
            ' with the same alert type, so the grid and editor stay aligned.
            dtblEmailAlertList = FendarenServices.SDFComplianceService.Get_Limit_EmailAlertListSdfByAlertType("DT")
            GridEmailAlertList.DataSource = Nothing
            GridEmailAlertList.DataSource = dtblEmailAlertList
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub
    Private Sub LoadGridLimitApproval()

        Try
            Dim dtblApprovalLimit As New RS_SDFCompliance.dsSDFCompliance._Limit_ApprovalLimitSdfDataTable
            dtblApprovalLimit = FendarenServices.SDFComplianceService.Get_Limit_ApprovalLimitByUser(CmbStep2.Text())
            GridAL.DataSource = Nothing
            GridAL.DataSource = dtblApprovalLimit
            GridViewAL.BestFitColumns()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub
    ''' <summary>
    ''' The fund code comes from CmbStep2 and the limit type from column 0 of the focused row. An
    ''' empty display text, for example a blank cell, skips the edit.
    ''' </summary>
    Private Sub EditFundLimitType()

        Try
            Dim FundLimitTypeCode As String = ""
            FundLimitTypeCode = CStr(GridViewLF.GetRowCellDisplayText(GridViewLF.FocusedRowHandle, GridViewLF.Columns(0).FieldName))
            If FundLimitTypeCode = "" Then
            Else
                Dim frmx As FormFundLimitType = New FormFundLimitType
                frmx.Set_FundCode(CmbStep2.Text)
                frmx.Set_LimitType(FundLimitTypeCode)
                frmx.ShowDialog()
                frmx.Dispose()
                ' Reloads only after the modal dialog has closed, so whatever the dialog saved is
                ' read back into the fund grid.
                LoadGridLimitFund()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub
    ''' <summary>
    ''' Mirrors EditFundLimitType for fund groups: CmbStep2 supplies the group code, the focused row
    ''' supplies the limit type, and the group grid is reloaded afterwards.
    ''' </summary>
    Private Sub EditFundGrpLimitType()

        Try
            Dim FundGrpLimitTypeCode As String = ""
            FundGrpLimitTypeCode = CStr(GridViewLFG.GetRowCellDisplayText(GridViewLFG.FocusedRowHandle, GridViewLFG.Columns(0).FieldName))
            If FundGrpLimitTypeCode = "" Then
            Else
                Dim frmx As FormFundGrpLimitType = New FormFundGrpLimitType
                frmx.Set_FundGrpCode(CmbStep2.Text)
                frmx.Set_LimitType(FundGrpLimitTypeCode)
                frmx.ShowDialog()
                frmx.Dispose()
                LoadGridLimitFundGrp()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub
    Private Sub EditLimitType()

        Try
            Dim LimitTypeCode As String = ""
            Dim SourceType As String = ""
            LimitTypeCode = CStr(GridViewLimitType.GetRowCellDisplayText(GridViewLimitType.FocusedRowHandle, GridViewLimitType.Columns(0).FieldName))
            ' Depends on the view's column at index 10 being the SourceType column added in
            ' LoadGridLimitType. Reordering the view's columns changes which value the dialog
            ' receives as "Fund" or "Fund Group".
            SourceType = CStr(GridViewLimitType.GetRowCellDisplayText(GridViewLimitType.FocusedRowHandle, GridViewLimitType.Columns(10).FieldName))
            ' Only the code is checked. The display text is read, so any prefix shown in that
            ' column, such as "(G) ", reaches Set_Code unchanged.
            If LimitTypeCode = "" Then
            Else
                Dim frmx As FormLimitType = New FormLimitType
                frmx.Set_SourceType(SourceType)
                frmx.Set_Code(LimitTypeCode)
                frmx.Set_LimitType(CmbStep2.Text)
                frmx.ShowDialog()
                frmx.Dispose()
                LoadGridLimitType()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub
    Private Sub EditLimitSecurity()

        Try
            Dim LimitStockCode As String = ""
            Dim LimitAttributeCode As String = ""
            LimitStockCode = CStr(GridViewLS.GetRowCellDisplayText(GridViewLS.FocusedRowHandle, GridViewLS.Columns(0).FieldName))
            LimitAttributeCode = CStr(GridViewLS.GetRowCellDisplayText(GridViewLS.FocusedRowHandle, GridViewLS.Columns(1).FieldName))
            ' Both cells must be non-empty. Or evaluates both comparisons, which is harmless here
            ' because they are plain string tests.
            If LimitStockCode = "" Or LimitAttributeCode = "" Then
            Else
                Dim frmx As FormLimitSecurity = New FormLimitSecurity
                frmx.Set_StockCode(CmbStep2.Text)
                frmx.Set_LimitType(LimitStockCode)
                frmx.Set_Attribute(LimitAttributeCode)
                frmx.ShowDialog()
                frmx.Dispose()
                LoadGridLimitSecurity()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub
    Private Sub EditLimitTransaction()

        Try
            Dim ComplianceAssetClass As String = ""
            Dim LimitType As String = ""
            Dim UserID As String = ""
            UserID = CmbStep2.Text
            ' Asset class comes from column 0 and limit type from column 5. Only the asset class
            ' is checked, so an empty limit type still opens the dialog.
            ComplianceAssetClass = CStr(GridViewLTL.GetRowCellDisplayText(GridViewLTL.FocusedRowHandle, GridViewLTL.Columns(0).FieldName))
            LimitType = CStr(GridViewLTL.GetRowCellDisplayText(GridViewLTL.FocusedRowHandle, GridViewLTL.Columns(5).FieldName))
            If ComplianceAssetClass = "" Then
            Else
                Dim frmx As FormLimitTransaction = New FormLimitTransaction
                frmx.Set_ComplianceAssetClass(ComplianceAssetClass)
                frmx.Set_UserID(UserID)
                frmx.Set_Type(LimitType)
                frmx.ShowDialog()
                frmx.Dispose()
                LoadGridTransactionLimit()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub
    Private Sub EditLimitPrice()

        Try
            Dim Stock As String = ""
            ' The stock code comes from the grid row, not from CmbStep2, because the price grid is
            ' not filtered by any selection.
            Stock = CStr(GridViewLPL.GetRowCellDisplayText(GridViewLPL.FocusedRowHandle, GridViewLPL.Columns(0).FieldName))
            If Stock = "" Then
            Else
                Dim frmx As FormLimitPrice = New FormLimitPrice
                frmx.Set_StockCode(Stock)
                frmx.ShowDialog()
                frmx.Dispose()
                LoadGridPriceLimit()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub
    Private Sub EditApprovalLimit()

        Try
            Dim OpCode As String = ""
            Dim ApprovalType As String = ""
            Dim ApprovalLevel As String = ""
            ' No emptiness check is made here. With no focused row or blank cells, the dialog
            ' still opens with empty strings, and the approval grid is reloaded afterwards.
            OpCode = CStr(GridViewAL.GetRowCellDisplayText(GridViewAL.FocusedRowHandle, GridViewAL.Columns(0).FieldName))
            ApprovalType = CStr(GridViewAL.GetRowCellDisplayText(GridViewAL.FocusedRowHandle, GridViewAL.Columns(1).FieldName))
            ApprovalLevel = CStr(GridViewAL.GetRowCellDisplayText(GridViewAL.FocusedRowHandle, GridViewAL.Columns(2).FieldName))
            Dim frmx As FormLimitApproval = New FormLimitApproval
            frmx.Set_Parameter(OpCode, ApprovalType, ApprovalLevel)
            frmx.ShowDialog()
            frmx.Dispose()
            LoadGridLimitApproval()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub
    Private Sub EditLimitTenor()

        Try
            Dim ProductType As String = ""
            ' The product type comes from the focused row and the fund from CmbStep2, matching the
            ' filter LoadGridTenorLimit uses.
            ProductType = CStr(GridViewLTenor.GetRowCellDisplayText(GridViewLTenor.FocusedRowHandle, GridViewLTenor.Columns(0).FieldName))
            If ProductType = "" Then
            Else
                Dim frmx As FormLimitTenor = New FormLimitTenor
                frmx.Set_ProductType(ProductType)
                frmx.Set_Fund(CmbStep2.Text)
                frmx.ShowDialog()
                frmx.Dispose()
                LoadGridTenorLimit()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub
    Private Sub EditEmailRecipient()

        Try
            Dim EmailRecipient As String = ""
            ' The recipient is read from column 2 of the alert grid. A zero-length value skips the
            ' edit, the same as the empty-string tests elsewhere.
            EmailRecipient = CStr(GridViewDT.GetRowCellDisplayText(GridViewDT.FocusedRowHandle, GridViewDT.Columns(2).FieldName))
            If EmailRecipient.Length = 0 Then
            Else
                Dim frmx As FormLimitEmailAlert = New FormLimitEmailAlert
                frmx.Set_Email(EmailRecipient)
                frmx.Set_AlertType("DT")
                frmx.ShowDialog()
                frmx.Dispose()
                ' Reloading also rereads the company settings, so the threshold checkbox and alert
                ' level are refreshed together with the grid.
                LoadEmailAlertList()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    Private Sub WizardControl_SelectedPageChanging(sender As Object, e As DevExpress.XtraWizard.WizardPageChangingEventArgs) Handles WizardControl.SelectedPageChanging
        Try
            ' NextClick sets i to 0 before assigning SelectedPageIndex. That assignment raises
            ' this event with i = 0, which is allowed and bumps i to 1, and any further change is
            ' cancelled until i is reset.
            If i < 1 Then
                i += 1
            Else
                e.Cancel = True
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' On the selection page, the chosen radio option decides the caption, the loader and the page
    ''' index. From any other page the wizard goes straight to page index 10.
    ''' </summary>
    Private Sub WizardControl_NextClick(sender As Object, e As DevExpress.XtraWizard.WizardCommandButtonClickEventArgs) Handles WizardControl.NextClick
        Try
            If e.Page.Name = "PageLimitWizard" Then
                ' Or evaluates every operand, so dvpSelection.Validate() runs even for options 6,
                ' 8 and 9, which then pass whatever it returns.
                If dvpSelection.Validate() Or RadioGrpStep1.SelectedIndex = 6 Or RadioGrpStep1.SelectedIndex = 8 Or RadioGrpStep1.SelectedIndex = 9 Then
                    If RadioGrpStep1.SelectedIndex = 0 Then 'Limit Fund Level
                        i = 0
                        PageLimitFund.Text = MYLanguage.Str_CurrentLimitTypeForFund & CmbStep2.Text
                        LoadGridLimitFund()
                        WizardControl.SelectedPageIndex = 1
                    ElseIf RadioGrpStep1.SelectedIndex = 1 Then 'Limit Fund Group
                        i = 0
                        PageLimitFundGroup.Text = MYLanguage.Str_CurrentLimitTypeForFundGroup & CmbStep2.Text
                        LoadGridLimitFundGrp()
                        WizardControl.SelectedPageIndex = 2
                    ElseIf RadioGrpStep1.SelectedIndex = 2 Then 'Limit Type
                        i = 0
                        PageLimitType.Text = MYLanguage.Str_CurrentFundForLimitType & CmbStep2.Text
                        LoadGridLimitType()
                        WizardControl.SelectedPageIndex = 3
                    ElseIf RadioGrpStep1.SelectedIndex = 3 Then 'Limit Security
                        i = 0
                        PageLimitSecurity.Text = MYLanguage.Str_CurrentAttributeForSecurity & CmbStep2.Text
                        LoadGridLimitSecurity()
                        WizardControl.SelectedPageIndex = 4
                    ElseIf RadioGrpStep1.SelectedIndex = 4 Then
                        ' Option 4 also needs dvpAttribute to pass. If it fails, i is not reset
                        ' and no page is selected here.
                        If dvpAttribute.Validate() Then 'Limit Security Attribute
                            i = 0
                            PageLimitSecurityAttribute.Text = MYLanguage.Str_CurrentSecurityForLimitTypeAttribute & CmbStep2.Text & " - " & CmbAttribute.Text
                            LoadGridLimitSecurityAttribute()
                            WizardControl.SelectedPageIndex = 5
                        End If
                    ElseIf RadioGrpStep1.SelectedIndex = 5 Then
                        ' For option 5 the outer test could only pass through dvpSelection, so
                        ' this repeats the same check.
                        If dvpSelection.Validate() Then 'Limit Transaction
                            i = 0
                            PageLimitTransaction.Text = MYLanguage.Str_CurrentTransactionLimitForUser & CmbStep2.Text
                            LoadGridTransactionLimit()
                            WizardControl.SelectedPageIndex = 6
                        End If
                    ElseIf RadioGrpStep1.SelectedIndex = 6 Then 'Price Limit
                        i = 0
                        PageLimitPrice.Text = MYLanguage.Str_PriceLimitForSecurity
                        LoadGridPriceLimit()
                        WizardControl.SelectedPageIndex = 7
                    ElseIf RadioGrpStep1.SelectedIndex = 7 Then 'Tenor Limit
                        i = 0
                        PageLimitTenor.Text = MYLanguage.Str_TenorLimitForFund & CmbStep2.Text
                        LoadGridTenorLimit()
                        WizardControl.SelectedPageIndex = 8
                    ElseIf RadioGrpStep1.SelectedIndex = 8 Then
                        ' Option 8 has no grid to load. It records the current page index and then
                        ' jumps to page index 10.
                        i = 0
                        iSourcePageForCompletePage = WizardControl.SelectedPageIndex
                        WizardControl.SelectedPageIndex = 10
                    ElseIf RadioGrpStep1.SelectedIndex = 9 Then 'Limit Approval
                        ' Option 9 got past the outer test without validation, so this is the
                        ' check that actually requires a valid selection before loading approvals.
                        If dvpSelection.Validate() Then
                            i = 0
                            PageLimitApproval.Text = "Approval Limit" & CmbStep2.Text
                            LoadGridLimitApproval()
                            WizardControl.SelectedPageIndex = 9
                        End If
                    End If
                End If
            Else
                i = 0
                ' The starting page index is saved in iSourcePageForCompletePage before the jump,
                ' so it holds the page the move to index 10 came from.
                iSourcePageForCompletePage = WizardControl.SelectedPageIndex
                WizardControl.SelectedPageIndex = 10
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
