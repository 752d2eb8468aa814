' Button handlers on the agent form that add, edit or remove rows in the in-memory typed tables
' behind the license, lending tagging, other code mapping and special rate grids. Each add or edit
' handler opens a modal dialog, hands it the current values through setCode, and reads the results
' back through GetData along with a save flag. It touches a table only when that flag is set.
' Adding a license or a lending tag also rebuilds the Eligible column of the product grid from
' both DTLicense and DTLending, using per-license-type asset class lookups filtered by the
' selected agency. Deleting a special rate copies the row into DTRemoveSpecialRate before removing
' it. The table fields are shared with the rest of the form and are re-read from each grid's
' DataSource before a change.
Imports FendarenServiceRef.RS_SDFCP
Imports FendarenServiceRef
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports DevExpress.XtraCharts

Partial Public Class FormAgent
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Removes the focused special rate row from the grid's table and keeps a copy in
    ''' DTRemoveSpecialRate, so the removal is still known after the row itself is gone.
    ''' </summary>
    Private Sub BtnDeleteBaseRate_Click(sender As Object, e As EventArgs) Handles BtnDeleteBaseRate.Click
        Try
            ' A negative handle, such as when no row is focused, means there is no data row to
            ' delete, so nothing happens.
            If gvSpecialRate.FocusedRowHandle > -1 Then
                DTSpecialRate = gcSpecialRate.DataSource
                ' The view's row handle can differ from the table position when the grid is sorted
                ' or filtered, so the underlying data source index is used for every Item lookup
                ' below.
                Dim intI As Integer = gvSpecialRate.GetFocusedDataSourceRowIndex

                ' These three values plus TxtCode.Text form the lookup key for the removal table.
                ' CDate and CStr throw on a null cell, and that goes to the exception policy
                ' below.
                Dim dEffectiveDate As Date = CDate(DTSpecialRate.Item(intI)("EffectiveDate"))
                Dim sqCommAssetClass As String = CStr(DTSpecialRate.Item(intI)("qCommAssetClass"))
                Dim sAccountCAT As String = CStr(DTSpecialRate.Item(intI)("AccountCAT"))
                ' The typed Find method implies these four columns are the removal table's key.
                ' Checking first means deleting a second row with the same key adds no duplicate
                ' entry.
                If DTRemoveSpecialRate.FindByEffectiveDateqAgentCodeqCommAssetClassAccountCAT(dEffectiveDate, TxtCode.Text, sqCommAssetClass, sAccountCAT) Is Nothing Then
                    DRRemoveSpecialRate = DTRemoveSpecialRate.New_AgentBaseRateChartSdfRow
                    ' Both tables come from the same typed row class, so ItemArray copies column
                    ' for column. The copy is taken before the Remove below, because after it intI
                    ' no longer refers to this row.
                    DRRemoveSpecialRate.ItemArray = DTSpecialRate.Item(intI).ItemArray
                    DTRemoveSpecialRate.Rows.Add(DRRemoveSpecialRate)
                End If

                ' Rows.Remove takes the row out of the table instead of marking it Deleted, so
                ' DTRemoveSpecialRate is the only remaining record of the deletion.
                DTSpecialRate.Rows.Remove(DTSpecialRate.Item(intI))
                ' Re-assigning the same table makes the grid show the removed row as gone.
                gcSpecialRate.DataSource = DTSpecialRate
            End If
        Catch exc As System.Exception
            ' The policy decides whether the error is rethrown. When it returns False the error is
            ' absorbed and the form stays open.
            If ExceptionPolicy.HandleException(exc, "PresentationPolicy") Then Throw
        End Try
    End Sub

    '====================================================================================================================
    '                                              License Information
    '====================================================================================================================

    Private Sub BtnNew_Click(sender As Object, e As EventArgs) Handles BtnNew.Click

        ' Adds a license row for the agent, then recomputes which products are eligible, because
        ' eligibility depends on the full set of license and lending rows.
        Try
            ' Without an agent code the new row would have an empty qAgentCode, so the user is
            ' told to enter one first.
            If TxtCode.Text <> "" Then

                Dim frmAgentLicense As New FormRAGAgentLicenseInfoSdf
                Dim sLicenseType As String = ""
                Dim sLicenseNo As String = ""
                Dim bIsSave as boolean = False
                ' Each date starts at 1 Jan 3000 and reaches the dialog as its initial value.
                ' CDate parses the text with the current culture.
                Dim dEffectiveDate As Date = CDate("01-JAN-3000")
                Dim dSuspendedDate As Date = CDate("01-JAN-3000")
                Dim dTerminationDate As Date = CDate("01-JAN-3000")
                Dim dRenewalDate As Date = CDate("01-JAN-3000")

                ' setCode passes the starting values in. GetData fills the same locals after the
                ' dialog closes, so those parameters must be ByRef for the results to arrive.
                frmAgentLicense.setCode(TxtCode.Text, sLicenseType, sLicenseNo, dEffectiveDate, dSuspendedDate,  _
                                        dTerminationDate, dRenewalDate)
                frmAgentLicense.ShowDialog()
                frmAgentLicense.GetData(sLicenseType, sLicenseNo, dEffectiveDate, dSuspendedDate,  _
                                        dTerminationDate, dRenewalDate,  bIsSave)

                ' bIsSave stays False unless GetData sets it, so cancelling the dialog leaves
                ' every table unchanged.
                If bIsSave Then
                    ' The field is re-read from the grid so the new row goes into the table the
                    ' user actually sees. The cast fails if the grid is bound to anything else.
                    DTLicense = gcAgentLicense.DataSource
                    Dim DRLicense As DsProAgyBo._AgentLicenseInfoSdfRow = DTLicense.New_AgentLicenseInfoSdfRow
                    DRLicense.qAgentCode = TxtCode.Text
                    DRLicense.LicenseType = sLicenseType
                    DRLicense.LicenseNo = sLicenseNo
                    DRLicense.EffectiveDate = dEffectiveDate
                    DRLicense.SuspendedDate = dSuspendedDate
                    DRLicense.TerminationDate = dTerminationDate
                    DRLicense.RenewalDate = dRenewalDate


                    ' Audit columns record the logged-in user and the time taken from the utility
                    ' service.
                    DRLicense.KeyInBy = SecurityManager.CurrentUser.U_ID
                    DRLicense.KeyInDate = FendarenServices.UtilityService.g_dtSysNow

                    DTLicense.Rows.Add(DRLicense)
                    gcAgentLicense.DataSource = DTLicense
                    gvAgentLicense.BestFitColumns()

                    ' dtTemp is the product grid's own table. Every Eligible flag is cleared first
                    ' so the loops below rebuild eligibility from scratch instead of adding to old
                    ' flags.
                    Dim dtTemp As DataTable = gcAgtProduct.DataSource
                    For LoopIndex As Integer = 0 To dtTemp.Rows.Count - 1
                        dtTemp(LoopIndex)("Eligible") = False
                    Next

                    ' Each license row, including the one just added, can make products eligible.
                    For i As Integer = 0 To DTLicense.Rows.Count - 1

                        ' Looks up the pipe-separated asset class list for this license type,
                        ' limited to the selected agency. Single quotes are doubled so the agency
                        ' code stays one SQL string literal in the extra condition. The second
                        ' lookup fetches the LicenseType2 list, which acts as a prerequisite.
                        Dim sAssetClass As String = FendarenServices.UtilityService.GetDesc("qComAssetClass", "_AgentLicenseAssetSdf", "LicenseType",
                                                        DTLicense.Item(i).LicenseType, "AND qAgencyCode = '" & Convert.ToString(CmbAgencyCode.EditValue).Replace("'", "''") & "'")
                        Dim sAssetClass2 As String = FendarenServices.UtilityService.GetDesc("LicenseType2", "_AgentLicenseAssetSdf", "LicenseType",
                                                        DTLicense.Item(i).LicenseType, "AND qAgencyCode = '" & Convert.ToString(CmbAgencyCode.EditValue).Replace("'", "''") & "'")

                        ' A license type with no asset class, or the value "0", makes no product
                        ' eligible and is skipped.
                        If sAssetClass = "" Or sAssetClass = "0" Then
                            Continue For
                        End If

                        ' For example, "EQ|FI" splits into two entries, and a product matching
                        ' either one can become eligible.
                        Dim sSplitAssetClass() As String = sAssetClass.Split("|")
                        Dim sSplitAssetClass2() As String = sAssetClass2.Split("|")

                        Dim bCheckLicenseMatchAssetClass1 As Boolean = False
                        Dim bCheckLicensingTaggingAssetClass2 As Boolean = False

                        ' An empty prerequisite list sets both flags, so this license type
                        ' qualifies on its own.
                        If sAssetClass2 = "" Then
                            bCheckLicenseMatchAssetClass1 = True
                            bCheckLicensingTaggingAssetClass2 = True
                        Else
                            ' Otherwise the first flag becomes True if any license row has a type
                            ' listed in the prerequisite list, and the second if any lending row
                            ' does. With "A|B", a lending row of type B alone is enough.
                            For iLoopAssetClass2 As Integer = 0 To sSplitAssetClass2.Length - 1
                                For iLicenseMatchAssetClass1 As Integer = 0 To DTLicense.Rows.Count - 1
                                    If DTLicense.Item(iLicenseMatchAssetClass1).LicenseType = sSplitAssetClass2(iLoopAssetClass2) Then
                                        bCheckLicenseMatchAssetClass1 = True
                                    End If
                                Next

                                For iLicensingTaggingAssetClass2 As Integer = 0 To DTLending.Rows.Count - 1
                                    If DTLending.Item(iLicensingTaggingAssetClass2).LicenseType = sSplitAssetClass2(iLoopAssetClass2) Then
                                        bCheckLicensingTaggingAssetClass2 = True
                                    End If
                                Next
                            Next
                        End If

                        ' Either flag qualifies, so which table matched does not matter. Every
                        ' product whose qCommAssetClass equals any split entry is then marked
                        ' eligible.
                        If bCheckLicenseMatchAssetClass1 = True Or bCheckLicensingTaggingAssetClass2 = True Then
                            For iLengthAssetClass1 As Integer = 0 To sSplitAssetClass.Length - 1

                                For iLoopProduct As Integer = 0 To dtTemp.Rows.Count - 1
                                    ' Flags are only ever set to True here, so a product matched
                                    ' through several license rows stays eligible.
                                    If dtTemp.AsEnumerable()(iLoopProduct)("qCommAssetClass") = sSplitAssetClass(iLengthAssetClass1) Then
                                        dtTemp.AsEnumerable()(iLoopProduct)("Eligible") = True
                                    End If
                                Next
                            Next
                        End If
                    Next

                    ' Applies the same rule to each lending row. The two tables swap roles in the
                    ' prerequisite check, but because the flags are joined with Or the outcome is
                    ' the same.
                    For i As Integer = 0 To DTLending.Rows.Count - 1

                        Dim sAssetClass As String = FendarenServices.UtilityService.GetDesc("qComAssetClass", "_AgentLicenseAssetSdf", "LicenseType", DTLending.Item(i).LicenseType, "AND qAgencyCode = '" & Convert.ToString(CmbAgencyCode.EditValue).Replace("'", "''") & "'")
                        Dim sAssetClass2 As String = FendarenServices.UtilityService.GetDesc("LicenseType2", "_AgentLicenseAssetSdf", "LicenseType", DTLending.Item(i).LicenseType, "AND qAgencyCode = '" & Convert.ToString(CmbAgencyCode.EditValue).Replace("'", "''") & "'")

                        ' As above, an empty or "0" asset class list contributes nothing for this
                        ' lending type.
                        If sAssetClass = "" Or sAssetClass = "0" Then
                            Continue For
                        End If

                        Dim sSplitAssetClass() As String = sAssetClass.Split("|")
                        Dim sSplitAssetClass2() As String = sAssetClass2.Split("|")

                        Dim bCheckLicenseMatchAssetClass1 As Boolean = False
                        Dim bCheckLicensingTaggingAssetClass2 As Boolean = False

                        If sAssetClass2 = "" Then
                            bCheckLicenseMatchAssetClass1 = True
                            bCheckLicensingTaggingAssetClass2 = True
                        Else
                            For iLoopAssetClass2 As Integer = 0 To sSplitAssetClass2.Length - 1
                                For iLicenseMatchAssetClass1 As Integer = 0 To DTLending.Rows.Count - 1
                                    If DTLending.Item(iLicenseMatchAssetClass1).LicenseType = sSplitAssetClass2(iLoopAssetClass2) Then
                                        bCheckLicenseMatchAssetClass1 = True
                                    End If
                                Next

                                For iLicensingTaggingAssetClass2 As Integer = 0 To DTLicense.Rows.Count - 1
                                    If DTLicense.Item(iLicensingTaggingAssetClass2).LicenseType = sSplitAssetClass2(iLoopAssetClass2) Then
                                        bCheckLicensingTaggingAssetClass2 = True
                                    End If
                                Next
                            Next
                        End If


                        ' Same marking step as for license rows: any product whose class is in the
                        ' split list is set eligible.
                        If bCheckLicenseMatchAssetClass1 = True Or bCheckLicensingTaggingAssetClass2 = True Then
                            For iLengthAssetClass1 As Integer = 0 To sSplitAssetClass.Length - 1

                                For iLoopProduct As Integer = 0 To dtTemp.Rows.Count - 1
                                    If dtTemp.AsEnumerable()(iLoopProduct)("qCommAssetClass") = sSplitAssetClass(iLengthAssetClass1) Then
                                        dtTemp.AsEnumerable()(iLoopProduct)("Eligible") = True
                                    End If
                                Next
                            Next
                        End If
                    Next
                    ' Re-binding the rebuilt table refreshes the grid's Eligible column.
                    gcAgtProduct.DataSource = dtTemp
                    gvAgtProduct.BestFitColumns()
                End If
            Else
                ' Reached only when TxtCode is empty, so no dialog is opened.
                MessageBox.Show("Please key in Agent Code before Insert Agent License Information", "Validation",
                                MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch exc As System.Exception
            If ExceptionPolicy.HandleException(exc, "PresentationPolicy") Then Throw
        End Try

    End Sub

    '====================================================================================================================
    '                                               Lending Tagging Information
    '====================================================================================================================

    Private Sub BtnNewLending_Click(sender As Object, e As EventArgs) Handles BtnNewLending.Click

        ' Adds a lending tagging row and then repeats the full eligibility rebuild, since a new
        ' lending type can satisfy another type's prerequisite list.
        Try
            ' Both conditions are checked, because And does not short-circuit. An EditValue of
            ' Nothing compares equal to "" under VB rules, so an unset group also fails.
            If TxtCode.Text <> "" And CmbAgentGroup.EditValue <> "" Then

                Dim frmAgentLending As New FormRAGAgentLendingTaggingSdf
                Dim sLicenseType As String = ""
                Dim sLicenseAgent As String = ""
                Dim bIsSave As Boolean = False

                ' The agent group value is passed to the dialog alongside the code. Only the
                ' license type, license agent and save flag come back.
                frmAgentLending.setCode(TxtCode.Text, sLicenseType, sLicenseAgent, CmbAgentGroup.EditValue)
                frmAgentLending.ShowDialog()
                frmAgentLending.GetData(sLicenseType, sLicenseAgent, bIsSave)

                ' Cancelling leaves DTLending and the product grid untouched.
                If bIsSave Then
                    DTLending = gcAgentLending.DataSource
                    Dim DRLending As DsProAgyBo._AgentLendingTaggingSdfRow = DTLending.New_AgentLendingTaggingSdfRow
                    DRLending.qAgentCode = TxtCode.Text
                    ' The asset class is always set to "N/A" and the sharing rate to zero, so a
                    ' new tag carries no class or rate of its own.
                    DRLending.qComAssetClass = "N/A"
                    DRLending.qLicenseAgent = sLicenseAgent
                    DRLending.LicenseType = sLicenseType
                    DRLending.SharingRate = 0.0

                    ' Audit columns are filled the same way as for license rows.
                    DRLending.KeyInBy = SecurityManager.CurrentUser.U_ID
                    DRLending.KeyInDate = FendarenServices.UtilityService.g_dtSysNow

                    DTLending.Rows.Add(DRLending)
                    gcAgentLending.DataSource = DTLending
                    gvAgentLending.BestFitColumns()

                    ' Clears every Eligible flag before rebuilding, as in the license handler.
                    Dim dtTemp As DataTable = gcAgtProduct.DataSource
                    For LoopIndex As Integer = 0 To dtTemp.Rows.Count - 1
                        dtTemp(LoopIndex)("Eligible") = False
                    Next

                    ' First pass over license rows, identical in logic to the license handler's
                    ' first loop.
                    For i As Integer = 0 To DTLicense.Rows.Count - 1

                        Dim sAssetClass As String = FendarenServices.UtilityService.GetDesc("qComAssetClass", "_AgentLicenseAssetSdf", "LicenseType", DTLicense.Item(i).LicenseType, "AND qAgencyCode = '" & Convert.ToString(CmbAgencyCode.EditValue).Replace("'", "''") & "'")
                        Dim sAssetClass2 As String = FendarenServices.UtilityService.GetDesc("LicenseType2", "_AgentLicenseAssetSdf", "LicenseType", DTLicense.Item(i).LicenseType, "AND qAgencyCode = '" & Convert.ToString(CmbAgencyCode.EditValue).Replace("'", "''") & "'")

                        ' An empty or "0" asset class list means this license type is skipped.
                        If sAssetClass = "" Or sAssetClass = "0" Then
                            Continue For
                        End If

                        Dim sSplitAssetClass() As String = sAssetClass.Split("|")
                        Dim sSplitAssetClass2() As String = sAssetClass2.Split("|")

                        Dim bCheckLicenseMatchAssetClass1 As Boolean = False
                        Dim bCheckLicensingTaggingAssetClass2 As Boolean = False

                        ' An empty prerequisite list sets both flags, so the license type
                        ' qualifies without any other row.
                        If sAssetClass2 = "" Then
                            bCheckLicenseMatchAssetClass1 = True
                            bCheckLicensingTaggingAssetClass2 = True
                        Else
                            For iLoopAssetClass2 As Integer = 0 To sSplitAssetClass2.Length - 1
                                For iLicenseMatchAssetClass1 As Integer = 0 To DTLicense.Rows.Count - 1
                                    If DTLicense.Item(iLicenseMatchAssetClass1).LicenseType = sSplitAssetClass2(iLoopAssetClass2) Then
                                        bCheckLicenseMatchAssetClass1 = True
                                    End If
                                Next

                                For iLicensingTaggingAssetClass2 As Integer = 0 To DTLending.Rows.Count - 1
                                    If DTLending.Item(iLicensingTaggingAssetClass2).LicenseType = sSplitAssetClass2(iLoopAssetClass2) Then
                                        bCheckLicensingTaggingAssetClass2 = True
                                    End If
                                Next
                            Next
                        End If


                        ' If either flag is set, products matching any listed asset class become
                        ' eligible.
                        If bCheckLicenseMatchAssetClass1 = True Or bCheckLicensingTaggingAssetClass2 = True Then
                            For iLengthAssetClass1 As Integer = 0 To sSplitAssetClass.Length - 1

                                For iLoopProduct As Integer = 0 To dtTemp.Rows.Count - 1
                                    If dtTemp.AsEnumerable()(iLoopProduct)("qCommAssetClass") = sSplitAssetClass(iLengthAssetClass1) Then
                                        dtTemp.AsEnumerable()(iLoopProduct)("Eligible") = True
                                    End If
                                Next
                            Next
                        End If
                    Next

                    ' Second pass over lending rows, now including the tag just added.
                    For i As Integer = 0 To DTLending.Rows.Count - 1

                        Dim sAssetClass As String = FendarenServices.UtilityService.GetDesc("qComAssetClass", "_AgentLicenseAssetSdf", "LicenseType", DTLending.Item(i).LicenseType, "AND qAgencyCode = '" & Convert.ToString(CmbAgencyCode.EditValue).Replace("'", "''") & "'")
                        Dim sAssetClass2 As String = FendarenServices.UtilityService.GetDesc("LicenseType2", "_AgentLicenseAssetSdf", "LicenseType", DTLending.Item(i).LicenseType, "AND qAgencyCode = '" & Convert.ToString(CmbAgencyCode.EditValue).Replace("'", "''") & "'")

                        ' An empty or "0" asset class list means this lending type is skipped.
                        If sAssetClass = "" Or sAssetClass = "0" Then
                            Continue For
                        End If

                        Dim sSplitAssetClass() As String = sAssetClass.Split("|")
                        Dim sSplitAssetClass2() As String = sAssetClass2.Split("|")

                        Dim bCheckLicenseMatchAssetClass1 As Boolean = False
                        Dim bCheckLicensingTaggingAssetClass2 As Boolean = False

                        ' An empty prerequisite list sets both flags, so the lending type
                        ' qualifies on its own.
                        If sAssetClass2 = "" Then
                            bCheckLicenseMatchAssetClass1 = True
                            bCheckLicensingTaggingAssetClass2 = True
                        Else
                            For iLoopAssetClass2 As Integer = 0 To sSplitAssetClass2.Length - 1
                                For iLicenseMatchAssetClass1 As Integer = 0 To DTLending.Rows.Count - 1
                                    If DTLending.Item(iLicenseMatchAssetClass1).LicenseType = sSplitAssetClass2(iLoopAssetClass2) Then
                                        bCheckLicenseMatchAssetClass1 = True
                                    End If
                                Next

                                For iLicensingTaggingAssetClass2 As Integer = 0 To DTLicense.Rows.Count - 1
                                    If DTLicense.Item(iLicensingTaggingAssetClass2).LicenseType = sSplitAssetClass2(iLoopAssetClass2) Then
                                        bCheckLicensingTaggingAssetClass2 = True
                                    End If
                                Next
                            Next
                        End If

                        ' If either flag is set, products matching any listed asset class become
                        ' eligible.
                        If bCheckLicenseMatchAssetClass1 = True Or bCheckLicensingTaggingAssetClass2 = True Then
                            For iLengthAssetClass1 As Integer = 0 To sSplitAssetClass.Length - 1

                                For iLoopProduct As Integer = 0 To dtTemp.Rows.Count - 1
                                    If dtTemp.AsEnumerable()(iLoopProduct)("qCommAssetClass") = sSplitAssetClass(iLengthAssetClass1) Then
                                        dtTemp.AsEnumerable()(iLoopProduct)("Eligible") = True
                                    End If
                                Next
                            Next
                        End If
                    Next

                    ' Pushes the rebuilt flags back to the product grid.
                    gcAgtProduct.DataSource = dtTemp
                    gvAgtProduct.BestFitColumns()
                End If
            Else
                ' Shown when the agent code or the agent group is empty.
                MessageBox.Show("Please key in Agent Code/Agent Com. Category before Insert Agent Lending Information", "Validation",
                    MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch exc As System.Exception
            If ExceptionPolicy.HandleException(exc, "PresentationPolicy") Then Throw
        End Try

    End Sub

    '====================================================================================================================
    '                                                Other Code Mapping Info
    '====================================================================================================================

    Private Sub BtnNewOtherCode_Click(sender As Object, e As EventArgs) Handles BtnNewOthCode.Click

        ' Adds a mapping from this agent to a code in another source. This does not affect product
        ' eligibility.
        Try
            ' Without an agent code the mapping row would have an empty owner, so the dialog is
            ' not opened.
            If TxtCode.Text <> "" Then

                Dim frmAgentOthCode As New FormRAGAgentOtherCodeSdf
                Dim sSourceType As String = ""
                Dim sqAgentCodeMap As String = ""
                Dim bIsSave As Boolean = False

                ' The empty source type and mapped code are the dialog's starting values, and
                ' GetData returns what the user entered.
                frmAgentOthCode.setCode(TxtCode.Text, sSourceType, sqAgentCodeMap)
                frmAgentOthCode.ShowDialog()
                frmAgentOthCode.GetData(sSourceType, sqAgentCodeMap, bIsSave)

                ' Only a confirmed dialog adds a row.
                If bIsSave Then
                    DTOtherCode = gcAgentOthCode.DataSource
                    Dim DROtherCode As DsProAgyBo._AgentOthCodeMapSdfRow = DTOtherCode.New_AgentOthCodeMapSdfRow
                    DROtherCode.qAgentCode = TxtCode.Text
                    DROtherCode.SourceType = sSourceType
                    DROtherCode.qAgentCodeMap = sqAgentCodeMap

                    ' Audit columns come from the current user and the utility service time.
                    DROtherCode.KeyInBy = SecurityManager.CurrentUser.U_ID
                    DROtherCode.KeyInDate = FendarenServices.UtilityService.g_dtSysNow

                    ' The row is added without checking for an existing mapping with the same
                    ' source type.
                    DTOtherCode.Rows.Add(DROtherCode)
                    gcAgentOthCode.DataSource = DTOtherCode
                    gvAgentOthCode.BestFitColumns()
                End If
            Else
                MessageBox.Show("Please key in Agent Code before Insert Agent Other Code Mapping", "Validation",
                    MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch exc As System.Exception
            If ExceptionPolicy.HandleException(exc, "PresentationPolicy") Then Throw
        End Try

    End Sub

    '====================================================================================================================
    '                                              Special Rate 
    '====================================================================================================================

    Private Sub BtnNewBaseRate_Click(sender As Object, e As EventArgs) Handles BtnNewBaseRate.Click

        ' Adds a special base rate row for the agent. It goes into the same table that the delete
        ' handler above removes rows from.
        Try
            If TxtCode.Text <> "" Then

                Dim frmAgentBaseRate As New FormRAGAgentBaseRateSdf
                ' The effective date starts at 1 Jan 3000 and the rate at zero. The dialog
                ' receives these as initial values.
                Dim dEffectiveDate As Date = CDate("01-JAN-3000")
                Dim sqCommAssetClass As String = ""
                Dim sAccountCAT As String = ""
                Dim dBaseRate As Double = 0.0
                Dim bIsSave As Boolean = False

                frmAgentBaseRate.setCode(TxtCode.Text, dEffectiveDate, sqCommAssetClass, sAccountCAT, dBaseRate)
                frmAgentBaseRate.ShowDialog()
                ' GetData overwrites the locals, including the save flag, with the dialog's
                ' results.
                frmAgentBaseRate.GetData(dEffectiveDate, sqCommAssetClass, sAccountCAT, dBaseRate, bIsSave)

                ' A cancelled dialog adds nothing.
                If bIsSave Then
                    ' The table is re-read from the grid so a row removed by the delete handler is
                    ' not restored.
                    DTSpecialRate = gcSpecialRate.DataSource
                    Dim DRSpecialRate As DsProAgyBo._AgentBaseRateChartSdfRow = DTSpecialRate.New_AgentBaseRateChartSdfRow
                    DRSpecialRate.EffectiveDate = dEffectiveDate
                    DRSpecialRate.qAgentCode = TxtCode.Text
                    DRSpecialRate.qCommAssetClass = sqCommAssetClass
                    DRSpecialRate.AccountCAT = sAccountCAT
                    DRSpecialRate.BaseRate = dBaseRate

                    ' Audit columns identify who entered the rate and when.
                    DRSpecialRate.KeyInBy = SecurityManager.CurrentUser.U_ID
                    DRSpecialRate.KeyInDate = FendarenServices.UtilityService.g_dtSysNow

                    ' New rows stay in the table's Added state. Nothing here writes them to
                    ' storage.
                    DTSpecialRate.Rows.Add(DRSpecialRate)
                    gcSpecialRate.DataSource = DTSpecialRate
                    gvSpecialRate.BestFitColumns()
                End If
            Else
                ' Reached only when TxtCode is empty.
                MessageBox.Show("Please key in Agent Code before Insert Agent Base Rate", "Validation",
                    MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch exc As System.Exception
            If ExceptionPolicy.HandleException(exc, "PresentationPolicy") Then Throw
        End Try

    End Sub

    ''' <summary>
    ''' Edits the focused license row in place through the same dialog used for adding. Unlike
    ''' adding, it does not rebuild the product Eligible flags, even if the license type changes.
    ''' </summary>
    Private Sub BtnEdit_Click(sender As Object, e As EventArgs) Handles BtnEdit.Click

        Try

            ' A negative handle means no data row is focused, so nothing is edited.
            If gvAgentLicense.FocusedRowHandle > -1 Then
                DTLicense = gcAgentLicense.DataSource
                ' The focused row handle is converted to a table index so the right row is edited
                ' when the grid is sorted or filtered.
                Dim intI As Integer = gvAgentLicense.GetFocusedDataSourceRowIndex
                Dim DRLicense As DsProAgyBo._AgentLicenseInfoSdfRow = DTLicense.Item(intI)

                Dim frmAgentLicense As New FormRAGAgentLicenseInfoSdf
                ' The dialog is seeded with the row's current values rather than the 1 Jan 3000
                ' defaults used when adding.
                Dim sLicenseType As String = DRLicense.LicenseType
                Dim sLicenseNo As String = DRLicense.LicenseNo
                Dim dEffectiveDate As Date = DRLicense.EffectiveDate
                Dim dSuspendedDate As Date = DRLicense.SuspendedDate
                Dim dTerminationDate As Date = DRLicense.TerminationDate
                Dim dRenewalDate As Date = DRLicense.RenewalDate
                ' An uninitialized Boolean is False, so the row is left alone unless GetData
                ' reports a save.
                Dim bIsSave As Boolean

                frmAgentLicense.setCode(TxtCode.Text, sLicenseType, sLicenseNo, dEffectiveDate,
                                        dSuspendedDate, dTerminationDate, dRenewalDate)
                frmAgentLicense.ShowDialog()
                frmAgentLicense.GetData(sLicenseType, sLicenseNo, dEffectiveDate,
                                        dSuspendedDate, dTerminationDate, dRenewalDate,
                                        bIsSave)

                ' Typed setters change the row directly. A previously unchanged row becomes
                ' Modified, and the audit columns are overwritten with the editor and the current
                ' time.
                If bIsSave Then
                    DRLicense.LicenseType = sLicenseType
                    DRLicense.LicenseNo = sLicenseNo
                    DRLicense.EffectiveDate = dEffectiveDate
                    DRLicense.SuspendedDate = dSuspendedDate
                    DRLicense.TerminationDate = dTerminationDate
                    DRLicense.RenewalDate = dRenewalDate
                    DRLicense.KeyInBy = SecurityManager.CurrentUser.U_ID
                    DRLicense.KeyInDate = FendarenServices.UtilityService.g_dtSysNow

                    ' Re-assigning the same table refreshes the grid with the edited values.
                    gcAgentLicense.DataSource = DTLicense
                    gvAgentLicense.BestFitColumns()
                End If

            End If

        Catch exc As System.Exception
            ' As in the other handlers, the policy decides whether the error is rethrown.
            If ExceptionPolicy.HandleException(exc, "PresentationPolicy") Then Throw
        End Try

    End Sub

End Class
