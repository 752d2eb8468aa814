' Prepares and gates a roll run. LoadCmbCtrl fills the fund, fund group, stock and asset account
' type lookups from the utility service, picking the data source and filter from the control's
' name, the shared iRollIndex, g_CurrentCompanyID and sRole. Initialize resets the selection
' inputs to the business date and then reloads the pending roll list. EnableCtl and ShowCtl switch
' groups of controls through late binding, and EnableCtl also records the last locked and unlocked
' groups. RollValidate maps a roll index to its validation provider or providers, and calls
' ShowWaitForm and then Roll only when validation passes.
#Region "Import"
Imports FendarenServiceRef
Imports FendarenServices = FendarenServiceRef.FendarenServices
#End Region

Partial Public Class UcRPRollTransaction
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' v_skey is the search text passed to the lookup service. When v_skey is empty, the lookup is
    ''' a full list, so an "ALL" row may be put at the top. Otherwise it is a search, and no "ALL"
    ''' row is added.
    ''' </summary>
    Private Sub LoadCmbCtrl(ByVal v_ObjCtrl As DevExpress.XtraEditors.LookUpEdit, Optional v_skey As String = Nothing)
        Try

            ' The branch is chosen by the control's Name string, so renaming a designer control
            ' silently skips its load. A name not listed here leaves the control untouched.
            Select Case v_ObjCtrl.Name
                Case "cmbFundCode"
                    ' The field names, captions and widths are pipe-separated lists that must line
                    ' up by position. For example, qFundCode pairs with "Fund Code" and width 100,
                    ' and FundName pairs with "Fund Name" and width 250.
                    Dim sColumnFieldName As String = "qFundCode|FundName"
                    Dim sColumnCaption As String = "Fund Code|Fund Name"
                    Dim sColumnSize As String = "100|250"
                    Dim dtFund As RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable = FendarenServices.UtilityService.GetLookUpData(sColumnFieldName, String.Format("dbo.fn_GetFundListByCompany('{0}')", g_CurrentCompanyID), v_skey, Nothing, Nothing, Nothing)
                    ' The Not applies to the whole comparison, because comparison binds tighter
                    ' than Not in VB.
                    If Not iRollIndex = 22 Then 'dont include all fund for FX Fund rollover
                        ' In VB, comparing a String to Nothing with = is also true for "", so an
                        ' empty search key counts as a full-list load here.
                        If v_skey = Nothing Then
                            If g_CurrentCompanyID <> "UA" OrElse sRole Then
                                Dim drAllFund = dtFund.NewGeneralLookUpRow
                                drAllFund("qFundCode") = "ALL"
                                drAllFund("FundName") = "ALL Fund"
                                ' The "ALL" row is inserted at position 0 so it is the first entry
                                ' in the dropdown.
                                dtFund.Rows.InsertAt(drAllFund, 0)
                            End If
                        End If
                    End If

                    Call ModClientUtility.SetCMB(v_ObjCtrl, dtFund, sColumnFieldName, sColumnCaption, sColumnSize, 0, 0)

                Case "cmbStockCode"
                    Dim sColumnFieldName As String = "qStockCode|StockName"
                    Dim sColumnCaption As String = "Stock Code|Stock Name"
                    Dim sColumnSize As String = "100|250"
                    Dim sproductType As String
                    Select Case iRollIndex
                        Case 2, 6
                            'BND
                            sproductType = "BND"
                        Case 3, 7
                            'CSH
                            sproductType = "CSH"
                        Case 9, 11
                            'DEV
                            sproductType = "DEV"
                        Case 16, 20
                            'LNK
                            sproductType = "LNK"
                        Case 17, 21
                            'IRS
                            sproductType = "IRS"
                        Case 18, 19
                            'FWD
                            sproductType = "FWD"
                        Case 34, 35
                            'UTF
                            sproductType = "UTF"
                        Case Else
                            'EQT
                            sproductType = "EQT"
                    End Select

                    Dim dtStock As RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
                    ' For these two indexes the filter is an empty string, so stocks of every
                    ' product type are listed and sproductType is not used.
                    If iRollIndex = 5 Or iRollIndex = 23 Then ' gains, changeasset
                        dtStock = FendarenServices.UtilityService.GetLookUpData(sColumnFieldName, "aaAAASecuritySdf", v_skey, "", Nothing, Nothing)
                    Else
                        dtStock = FendarenServices.UtilityService.GetLookUpData(sColumnFieldName, "aaAAASecuritySdf", v_skey, String.Format(" qProductType = '{0}'", sproductType), Nothing, Nothing)
                    End If

                    ' The "ALL" stock row does not depend on the company or sRole, unlike the fund
                    ' and fund group lists.
                    If v_skey = Nothing Then
                        Dim drAllStock = dtStock.NewGeneralLookUpRow
                        drAllStock("qStockCode") = "ALL"
                        drAllStock("StockName") = "ALL Stock"
                        dtStock.Rows.InsertAt(drAllStock, 0)
                    End If

                    Call ModClientUtility.SetCMB(v_ObjCtrl, dtStock, sColumnFieldName, sColumnCaption, sColumnSize, 0, 0)

                Case "cmbAssetAccType"
                    Dim sColumnFieldName As String = "qAssetAccType|Description"
                    Dim sColumnCaption As String = "Asset Acc Type|Description"
                    Dim sColumnSize As String = "100|250"
                    ' Single quotes are doubled so the key stays inside the SQL string literal.
                    ' The % signs make the match a substring match. For example, O'Neil becomes
                    ' %O''Neil%, which matches on either the code or the description.
                    Dim v_searchValue As String = "%" & Replace(v_skey, "'", "''") & "%"
                    Dim dtAssetType As RS_UtilityService.dsSDFSystem.sp_DynamicSQLDataTable = FendarenServices.UtilityService.GetDynamicData("SELECT qAssetAccType,Description FROM BoAAAGLAssetCodeSdf where qAssetAccType like '" & v_searchValue & "' OR Description like '" & v_searchValue & "'")
                    Call ModClientUtility.SetCMB(v_ObjCtrl, dtAssetType, sColumnFieldName, sColumnCaption, sColumnSize, 0, 0)
                Case "cmbFundGroup"
                    Dim sColumnFieldName As String = "qFundGrpCode|FundGrpName"
                    Dim sColumnCaption As String = "Fund Group Code|Fund Group Name"
                    Dim sColumnSize As String = "100|250"
                    Dim dtFundGrp As RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable = FendarenServices.UtilityService.GetLookUpData(sColumnFieldName, "aaAAAFundGrpSdf", v_skey, Nothing, Nothing, Nothing)
                    If Not iRollIndex = 22 Then 'dont include all fund for FX Fund rollover
                        If v_skey = Nothing Then
                            If g_CurrentCompanyID <> "UA" OrElse sRole Then
                                Dim drAllFund = dtFundGrp.NewGeneralLookUpRow
                                drAllFund("qFundGrpCode") = "ALL"
                                drAllFund("FundGrpName") = "ALL Fund"
                                dtFundGrp.Rows.InsertAt(drAllFund, 0)
                            End If
                        End If
                    End If
                    ' When the company is "UA" and sRole is False, any fund group whose code
                    ' contains "%%" is removed after the "ALL" check.
                    If dtFundGrp.Rows.Count > 0 AndAlso g_CurrentCompanyID = "UA" AndAlso Not sRole Then
                        ' The matching rows are first copied into a list with ToList, because
                        ' removing rows from the DataTable while enumerating it directly would
                        ' invalidate the enumeration.
                        Dim rowsToRemove = dtFundGrp.AsEnumerable().Where(Function(row) row("qFundGrpCode").ToString().Contains("%%")).ToList()
                        For Each row As DataRow In rowsToRemove
                            dtFundGrp.Rows.Remove(row)
                        Next
                    End If

                    Call ModClientUtility.SetCMB(v_ObjCtrl, dtFundGrp, sColumnFieldName, sColumnCaption, sColumnSize, 0, 0)

            End Select

        Catch ex As Exception
            ' The exception is rethrown only when the PresentationPolicy handler returns True;
            ' otherwise it is absorbed here. Every method in this file follows the same pattern.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Resets the roll type, date range and all four lookup selections, clears the warnings, and
    ''' hides the roll items panel. Only after that does it reload the pending roll list.
    ''' </summary>
    Private Sub Initialize()
        Try

            cboRollType.Text = ""
            cboRollType.EditValue = ""

            ' The start date comes from the back-office business date service. The end date is
            ' then copied from it, so both start on the same day.
            dtpStartdate.DateTime = FendarenServices.UtilityService.GetBoBizDate(0, 0)

            ' dtRollCheckDate becomes the earliest date the user can pick for the start date.
            dtpStartdate.Properties.MinValue = dtRollCheckDate
            dtpEndDate.DateTime = dtpStartdate.DateTime
            cmbFundCode.EditValue = ""
            ' The fund group box is cleared through SetMyValue, while the other boxes set
            ' EditValue directly.
            cmbFundGroup.SetMyValue("")
            cmbStockCode.EditValue = ""
            cmbAssetAccType.EditValue = ""

            ListWarning.Items.Clear()
            pcRollItems.Visible = False
            ' chkAddProcess stays disabled until ShowCtl turns it on, because ShowCtl enables it
            ' instead of making it visible.
            chkAddProcess.Enabled = False

            ' The pending roll list is loaded last, so it is filled after every input has been
            ' reset.
            LoadPendingRollList()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The array is typed as Object, so Enabled, BackColor and ResetBackColor are resolved by late
    ''' binding at run time. An element without those members throws, and the exception goes to the
    ''' policy handler.
    ''' </summary>
    Private Sub EnableCtl(ByVal v_arObj() As Object, ByVal v_bEnabled As Boolean)
        Try
            ' A Nothing array does nothing, and arObjLock_All and arObjUnlock_All keep their
            ' previous groups.
            If Not IsNothing(v_arObj) Then
                For Each vObj In v_arObj
                    vObj.enabled = v_bEnabled
                    If v_bEnabled = True Then
                        ' Enabled controls are highlighted light yellow. Disabling a control
                        ' returns it to its default back color.
                        vObj.BackColor = Color.LightGoldenrodYellow
                    Else
                        vObj.ResetBackColor()
                    End If
                Next
                'update the property for external used
                If v_bEnabled Then
                    ' Only the most recent array for each state is kept. For example, after
                    ' enabling group A, disabling B and then enabling C, arObjUnlock_All holds C
                    ' and arObjLock_All holds B.
                    arObjUnlock_All = v_arObj
                End If

                If Not v_bEnabled Then
                    arObjLock_All = v_arObj
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    ''' <summary>
    ''' Shows or hides a group of controls through late binding. Nothing does nothing, and each
    ''' element must expose Name and Visible, or Enabled for chkAddProcess.
    ''' </summary>
    Private Sub ShowCtl(ByVal v_arObj() As Object, ByVal v_bShow As Boolean)
        Try
            If Not IsNothing(v_arObj) Then
                For Each vObj In v_arObj
                    ' chkAddProcess is enabled or disabled instead of shown or hidden, so it stays
                    ' on screen. This is why Initialize disables it.
                    If vObj.Name = "chkAddProcess" Then
                        vObj.Enabled = v_bShow
                    Else
                        vObj.visible = v_bShow
                    End If

                Next
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The index arrives as Object and is compared against integer cases. An index outside 0 to 35
    ''' matches no case, so nothing is validated and Roll is not called. Every call passes an empty
    ''' sMsg and False to Roll.
    ''' </summary>
    Private Sub RollValidate(ByVal v_iRollIndex As Object)
        Try

            Dim sMsg As String = ""

            Select Case v_iRollIndex

                Case 0
                    ' ShowWaitForm runs only after validation succeeds. A failed validation leaves
                    ' the screen as it is and Roll is never reached.
                    If dvptb.Validate Then
                        ShowWaitForm()
                        Roll(v_iRollIndex, sMsg, False)
                    End If
                Case 1
                    ' When sRole is True, the admin provider validates instead of the standard
                    ' one.
                    If sRole Then
                        If dvpEqtAdmin.Validate Then
                            ShowWaitForm()
                            Roll(v_iRollIndex, sMsg, False)
                        End If
                    Else
                        If dvpEqt.Validate Then
                            ShowWaitForm()
                            Roll(v_iRollIndex, sMsg, False)
                        End If
                    End If
                Case 2
                    If sRole Then
                        If dvpBndAdmin.Validate Then
                            ShowWaitForm()
                            Roll(v_iRollIndex, sMsg, False)
                        End If
                    Else
                        If dvpBnd.Validate Then
                            ShowWaitForm()
                            Roll(v_iRollIndex, sMsg, False)
                        End If
                    End If
                Case 3 'Cash

                    If dvpCsh.Validate Then
                        ShowWaitForm()
                        Roll(v_iRollIndex, sMsg, False)
                    End If

                Case 4

                    If dvpNav.Validate Then
                        ShowWaitForm()
                        Roll(v_iRollIndex, sMsg, False)
                    End If

                Case 5

                    If dvpGains.Validate Then
                        ShowWaitForm()
                        Roll(v_iRollIndex, sMsg, False)
                    End If


                Case 6

                    If sRole Then
                        If dvpBndValAdmin.Validate Then
                            ShowWaitForm()
                            Roll(v_iRollIndex, sMsg, False)
                        End If
                    Else
                        If dvpBndVal.Validate Then
                            ShowWaitForm()
                            Roll(v_iRollIndex, sMsg, False)
                        End If
                    End If

                Case 7

                    If sRole Then
                        If dvpCshValAdmin.Validate Then
                            ShowWaitForm()
                            Roll(v_iRollIndex, sMsg, False)
                        End If
                    Else
                        If dvpCshVal.Validate Then
                            ShowWaitForm()
                            Roll(v_iRollIndex, sMsg, False)
                        End If
                    End If

                Case 8

                    If sRole Then
                        If dvpEqtValAdmin.Validate Then
                            ShowWaitForm()
                            Roll(v_iRollIndex, sMsg, False)
                        End If
                    Else
                        If dvpEqtVal.Validate Then
                            ShowWaitForm()
                            Roll(v_iRollIndex, sMsg, False)
                        End If
                    End If

                Case 9

                    If sRole Then
                        If dvpDevValAdmin.Validate Then
                            ShowWaitForm()
                            Roll(v_iRollIndex, sMsg, False)
                        End If

                    Else
                        If dvpDevVal.Validate Then
                            ShowWaitForm()
                            Roll(v_iRollIndex, sMsg, False)
                        End If

                    End If

                Case 10

                    If sRole Then
                        If dvpBidValAdmin.Validate Then
                            ShowWaitForm()
                            Roll(v_iRollIndex, sMsg, False)
                        End If
                    Else
                        ' Using And instead of AndAlso makes both providers validate even when the
                        ' first fails, so the errors of both are shown together. Case 28 does the
                        ' same.
                        If dvpBidVal.Validate And dvpBlank.Validate Then
                            ShowWaitForm()
                            Roll(v_iRollIndex, sMsg, False)
                        End If
                    End If

                Case 11

                    If dvpDEV.Validate Then
                        ShowWaitForm()
                        Roll(v_iRollIndex, sMsg, False)
                    End If

                Case 12
                    If dvpAdhocPrice.Validate() Then
                        ShowWaitForm()
                        Roll(v_iRollIndex, sMsg, False)
                    End If
                ' Cases 13, 14, 15, 24 to 27 and 30 have no provider, so they roll straight away.
                Case 13
                    ShowWaitForm()
                    Roll(v_iRollIndex, sMsg, False)
                Case 14
                    ShowWaitForm()
                    Roll(v_iRollIndex, sMsg, False)
                Case 15
                    ShowWaitForm()
                    Roll(v_iRollIndex, sMsg, False)
                Case 16

                    If dvpLNK.Validate() Then
                        ShowWaitForm()
                        Roll(v_iRollIndex, sMsg, False)
                    End If

                Case 17

                    If dvpIRS.Validate() Then
                        ShowWaitForm()
                        Roll(v_iRollIndex, sMsg, False)
                    End If

                Case 18

                    If dvpFWD.Validate() Then
                        ShowWaitForm()
                        Roll(v_iRollIndex, sMsg, False)
                    End If

                Case 19

                    If dvpFWDVal.Validate() Then
                        ShowWaitForm()
                        Roll(v_iRollIndex, sMsg, False)
                    End If

                Case 20

                    If dvpDCIVal.Validate() Then
                        ShowWaitForm()
                        Roll(v_iRollIndex, sMsg, False)
                    End If

                Case 21

                    If dvpIRSVal.Validate() Then
                        ShowWaitForm()
                        Roll(v_iRollIndex, sMsg, False)
                    End If

                Case 22
                    ' And evaluates dvpEqtExp.Validate even when the fund is "ALL". A failed
                    ' validation with a specific fund matches neither branch, so nothing happens.
                    If dvpEqtExp.Validate() And cmbFundCode.EditValue <> "ALL" Then
                        ShowWaitForm()
                        Roll(v_iRollIndex, sMsg, False)
                    ElseIf cmbFundCode.EditValue = "ALL" Then
                        DevExpress.XtraEditors.XtraMessageBox.Show(MYLanguage.Str_CntRollALLFund + vbNewLine + MYLanguage.Str_PlsSelectSpecFund, MYLanguage.Str_InvalidSelection, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If

                Case 23
                    ' This follows the same pattern as case 22, but the check is on the stock
                    ' selection, which for this index is loaded without a product type filter.
                    If dvpChangeAssetAccType.Validate And cmbStockCode.EditValue <> "ALL" Then
                        ShowWaitForm()
                        Roll(v_iRollIndex, sMsg, False)
                    ElseIf cmbStockCode.EditValue = "ALL" Then
                        DevExpress.XtraEditors.XtraMessageBox.Show(MYLanguage.Str_ChangeAssetAccTypeAllStock + " " + MYLanguage.Str_PlsSelectSpecStock, MYLanguage.Str_InvalidSelection, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If

                Case 24
                    ShowWaitForm()
                    Roll(v_iRollIndex, sMsg, False)


                Case 25
                    ShowWaitForm()
                    Roll(v_iRollIndex, sMsg, False)

                Case 26
                    ShowWaitForm()
                    Roll(v_iRollIndex, sMsg, False)

                Case 27
                    ShowWaitForm()
                    Roll(v_iRollIndex, sMsg, False)
                Case 28

                    If sRole Then
                        If dvpSblValAdmin.Validate Then
                            ShowWaitForm()
                            Roll(v_iRollIndex, sMsg, False)
                        End If

                    Else
                        If dvpSblVal.Validate And dvpBlank.Validate Then
                            ShowWaitForm()
                            Roll(v_iRollIndex, sMsg, False)
                        End If
                    End If
                Case 29

                    If dvpFXCost.Validate Then
                        ShowWaitForm()
                        Roll(v_iRollIndex, sMsg, False)
                    End If

                Case 30
                    ShowWaitForm()
                    Roll(v_iRollIndex, sMsg, False)

                Case 31
                    If dvpExchg.Validate Then
                        ShowWaitForm()
                        Roll(v_iRollIndex, sMsg, False)
                    End If
                Case 32
                    ' Cases 32 and 33 always use the admin providers, whatever the value of sRole.
                    If dvpCshValAdmin.Validate Then
                        ShowWaitForm()
                        Roll(v_iRollIndex, sMsg, False)
                    End If
                Case 33
                    If dvpBndValAdmin.Validate Then
                        ShowWaitForm()
                        Roll(v_iRollIndex, sMsg, False)
                    End If
                ' Cases 34 and 35 use the same providers as cases 1 and 8, but LoadCmbCtrl filters
                ' their stocks as "UTF".
                Case 34
                    If sRole Then
                        If dvpEqtAdmin.Validate Then
                            ShowWaitForm()
                            Roll(v_iRollIndex, sMsg, False)
                        End If
                    Else
                        If dvpEqt.Validate Then
                            ShowWaitForm()
                            Roll(v_iRollIndex, sMsg, False)
                        End If
                    End If
                Case 35
                    If sRole Then
                        If dvpEqtValAdmin.Validate Then
                            ShowWaitForm()
                            Roll(v_iRollIndex, sMsg, False)
                        End If
                    Else
                        If dvpEqtVal.Validate Then
                            ShowWaitForm()
                            Roll(v_iRollIndex, sMsg, False)
                        End If
                    End If

            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Sets every item in chkAddProcess to Checked when v_bCheck is True, and to Unchecked
    ''' otherwise.
    ''' </summary>
    Private Sub ChkAllAddProcessItems(ByVal v_bCheck As Boolean)
        Try
            ' An empty list gives MaxCount of -1, so the loop body never runs.
            Dim MaxCount As Integer = chkAddProcess.Items.Count - 1
            For i As Integer = 0 To MaxCount
                If v_bCheck = True Then
                    chkAddProcess.Items(i).CheckState = CheckState.Checked
                Else
                    chkAddProcess.Items(i).CheckState = CheckState.Unchecked
                End If
            Next
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


End Class
