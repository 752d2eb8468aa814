' Lets the user edit or reload the rows of four grids on the agent form: licenses, lending tags,
' other-code mappings and base rates. Each edit handler finds the focused row in its bound typed
' table and copies that row's fields into locals. It passes the locals to a modal dialog through
' setCode, reads them back through GetData with an IsOK flag, then writes them to the row with an
' audit stamp and best-fits the grid. Each refresh handler clears its table and reloads it from
' SDFCPService using the agent code in TxtCode. The edit and refresh handlers share the DTLicense,
' DTLending, DTOtherCode and DTSpecialRate fields, which always end up as whatever table the grid
' shows.
Imports FendarenServiceRef

Partial Public Class FormAgent
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub BtnEditLending_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEditLending.Click
        Try
            ' Negative row handles, which the grid uses for group rows and when no row has focus,
            ' are skipped, so the handler quietly does nothing.
            If gvAgentLending.FocusedRowHandle > -1 Then
                ' Reassigning from DataSource makes the field the table the grid actually shows,
                ' even if a refresh replaced it earlier.
                DTLending = gcAgentLending.DataSource
                ' The view's focused position can differ from the table position once the user
                ' sorts or filters, so the row is looked up by its data-source index.
                Dim RowIndex As Integer = gvAgentLending.GetFocusedDataSourceRowIndex
                Dim DR As FendarenServiceRef.RS_SDFCP.DsProAgyBo._AgentLendingTaggingSdfRow = DTLending(RowIndex)

                Dim iForm As New FormRAGAgentLendingTaggingSdf
                Dim LicType As String = DR.LicenseType
                Dim LicAgent As String = DR.qLicenseAgent
                ' Passes the agent code, the row's current values and the selected agent group, so
                ' the dialog opens pre-filled with this row's values.
                iForm.setCode(TxtCode.Text, LicType, LicAgent, CmbAgentGroup.EditValue)
                ' The DialogResult is ignored; acceptance is decided only by the IsOK value that
                ' GetData returns.
                iForm.ShowDialog()

                Dim IsOK As Boolean
                ' GetData overwrites the locals and IsOK through its arguments; IsOK starts False,
                ' so if the dialog never sets it the row stays unchanged.
                iForm.GetData(LicType, LicAgent, IsOK)

                If IsOK = True Then
                    DR.LicenseType = LicType
                    ' Any accepted edit resets these two columns whatever they held, so a row with
                    ' SharingRate 25 becomes 0 and its asset class becomes "N/A".
                    DR.qComAssetClass = "N/A"
                    DR.qLicenseAgent = LicAgent

                    DR.SharingRate = 0
                    ' Audit stamp: the current user's ID and the time from UtilityService. Only
                    ' the in-memory row changes here, which moves it to the Modified state; no
                    ' handler in this file sends it to the service.
                    DR.KeyInBy = SecurityManager.CurrentUser.U_ID
                    DR.KeyInDate = FendarenServices.UtilityService.g_dtSysNow()

                    ' Rebinding the same table and best-fitting resizes the columns to fit the
                    ' edited values.
                    gcAgentLending.DataSource = DTLending
                    gvAgentLending.BestFitColumns()
                End If
            End If
        Catch ex As Exception
            ' HandleException runs the PresentationPolicy handlers; a True result asks for a
            ' rethrow, and the bare Throw keeps the original stack trace.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnEditOtherCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEditOthCode.Click
        Try
            If gvAgentOthCode.FocusedRowHandle > -1 Then
                DTOtherCode = gcAgentOthCode.DataSource
                Dim RowIndex As Integer = gvAgentOthCode.GetFocusedDataSourceRowIndex
                Dim DR As FendarenServiceRef.RS_SDFCP.DsProAgyBo._AgentOthCodeMapSdfRow = DTOtherCode(RowIndex)

                Dim iForm As New FormRAGAgentOtherCodeSdf
                Dim SourceType As String = DR.SourceType
                Dim CodeMap As String = DR.qAgentCodeMap

                ' The other-code dialog gets only the agent code and the two mapped values, with
                ' no agent group.
                iForm.setCode(TxtCode.Text, SourceType, CodeMap)
                iForm.ShowDialog()

                Dim IsOK As Boolean
                iForm.GetData(SourceType, CodeMap, IsOK)

                If IsOK = True Then
                    DR.SourceType = SourceType
                    DR.qAgentCodeMap = CodeMap
                    DR.KeyInBy = SecurityManager.CurrentUser.U_ID
                    DR.KeyInDate = FendarenServices.UtilityService.g_dtSysNow()

                    gcAgentOthCode.DataSource = DTOtherCode
                    gvAgentOthCode.BestFitColumns()
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnEditBaseRate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEditBaseRate.Click
        Try
            If gvSpecialRate.FocusedRowHandle > -1 Then
                DTSpecialRate = gcSpecialRate.DataSource
                Dim RowIndex As Integer = gvSpecialRate.GetFocusedDataSourceRowIndex
                Dim DR As FendarenServiceRef.RS_SDFCP.DsProAgyBo._AgentBaseRateChartSdfRow = DTSpecialRate(RowIndex)

                Dim iForm As New FormRAGAgentBaseRateSdf
                ' Typed-row properties throw when the column holds DBNull, so a row with an empty
                ' date ends in the Catch and never opens the dialog.
                Dim EffectiveDate As Date = DR.EffectiveDate
                Dim CommAssetClass As String = DR.qCommAssetClass
                Dim AccountCat As String = DR.AccountCAT
                ' The rate goes through the dialog as a Double and is written back unchanged if
                ' accepted.
                Dim BaseRate As Double = DR.BaseRate

                iForm.setCode(TxtCode.Text, EffectiveDate, CommAssetClass, AccountCat, BaseRate)
                iForm.ShowDialog()

                Dim IsOK As Boolean
                iForm.GetData(EffectiveDate, CommAssetClass, AccountCat, BaseRate, IsOK)

                If IsOK = True Then
                    DR.EffectiveDate = EffectiveDate
                    DR.qCommAssetClass = CommAssetClass
                    DR.AccountCAT = AccountCat
                    DR.BaseRate = BaseRate
                    DR.KeyInBy = SecurityManager.CurrentUser.U_ID
                    DR.KeyInDate = FendarenServices.UtilityService.g_dtSysNow()

                    gcSpecialRate.DataSource = DTSpecialRate
                    gvSpecialRate.BestFitColumns()
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRefresh.Click
        Try
            ' The old table is emptied before the service call, so if the call throws, the grid
            ' stays bound to an empty table until the next successful refresh.
            DTLicense.Clear()

            DTLicense = FendarenServices.SDFCPService.GetAgentLicenseInfo(TxtCode.Text)

            ' An empty result still passes this check, so the grid is rebound and shows no rows.
            If DTLicense.Rows.Count >= 0 Then
                gcAgentLicense.DataSource = DTLicense
                gvAgentLicense.BestFitColumns()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRefreshLending_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRefreshLending.Click
        Try
            DTLending.Clear()

            ' Replaces the field with a new table, so later edits work on the reloaded rows and
            ' not on the cleared ones.
            DTLending = FendarenServices.SDFCPService.GetAgentLendingTagging(TxtCode.Text)

            If DTLending.Rows.Count >= 0 Then
                gcAgentLending.DataSource = DTLending
                gvAgentLending.BestFitColumns()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRefreshOtherCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRefreshOthCode.Click
        Try
            DTOtherCode.Clear()

            DTOtherCode = FendarenServices.SDFCPService.GetAgentOtherCode(TxtCode.Text)

            If DTOtherCode.Rows.Count >= 0 Then
                gcAgentOthCode.DataSource = DTOtherCode
                gvAgentOthCode.BestFitColumns()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRefreshBaseRate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRefreshBaseRate.Click
        Try
            DTSpecialRate.Clear()

            ' Reloads base rates with the fixed second argument "ALL"; the edit handlers read
            ' their rows back from the grid's DataSource, so they stay in step with this reload.
            DTSpecialRate = FendarenServices.SDFCPService.GetAgentNotAccountCAT(TxtCode.Text, "ALL")

            If DTSpecialRate.Rows.Count >= 0 Then
                gcSpecialRate.DataSource = DTSpecialRate
                gvSpecialRate.BestFitColumns()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The view raises DoubleClick for any part of it, so the focused row is edited wherever the
    ''' click landed.
    ''' </summary>
    Private Sub gvAgentLicense_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gvAgentLicense.DoubleClick
        ' Follows the same focus, dialog and write-back steps as the button edit handlers, but
        ' carries six license fields.
        Try
            If gvAgentLicense.FocusedRowHandle > -1 Then
                DTLicense = gcAgentLicense.DataSource
                Dim RowIndex As Integer = gvAgentLicense.GetFocusedDataSourceRowIndex
                Dim DR As FendarenServiceRef.RS_SDFCP.DsProAgyBo._AgentLicenseInfoSdfRow = DTLicense(RowIndex)

                Dim iForm As New FormRAGAgentLicenseInfoSdf
                Dim LicType As String = DR.LicenseType
                Dim LicNo As String = DR.LicenseNo
                Dim EffectDate As Date = DR.EffectiveDate
                ' The suspension, termination and renewal dates are read as plain Dates, so a row
                ' missing any of them throws here and the change goes to the exception policy.
                Dim SuspendDate As Date = DR.SuspendedDate
                Dim TermDate As Date = DR.TerminationDate
                Dim RenewDate As Date = DR.RenewalDate

                iForm.setCode(TxtCode.Text, LicType, LicNo, EffectDate, SuspendDate, TermDate, RenewDate)
                iForm.ShowDialog()

                Dim IsOK As Boolean
                ' The argument order must match setCode above; a swapped date would be written
                ' silently into the wrong column.
                iForm.GetData(LicType, LicNo, EffectDate, SuspendDate, TermDate, RenewDate, IsOK)

                If IsOK = True Then
                    DR.LicenseType = LicType
                    DR.LicenseNo = LicNo
                    DR.EffectiveDate = EffectDate
                    DR.SuspendedDate = SuspendDate
                    DR.TerminationDate = TermDate
                    DR.RenewalDate = RenewDate
                    DR.KeyInBy = SecurityManager.CurrentUser.U_ID
                    DR.KeyInDate = FendarenServices.UtilityService.g_dtSysNow()

                    gcAgentLicense.DataSource = DTLicense
                    gvAgentLicense.BestFitColumns()
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub gvAgentLending_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gvAgentLending.DoubleClick
        Try
            ' Double-clicking a lending row repeats BtnEditLending_Click step for step, so a
            ' change to one handler must be made in both.
            If gvAgentLending.FocusedRowHandle > -1 Then
                DTLending = gcAgentLending.DataSource
                Dim RowIndex As Integer = gvAgentLending.GetFocusedDataSourceRowIndex
                Dim DR As FendarenServiceRef.RS_SDFCP.DsProAgyBo._AgentLendingTaggingSdfRow = DTLending(RowIndex)

                Dim iForm As New FormRAGAgentLendingTaggingSdf
                Dim LicType As String = DR.LicenseType
                Dim LicAgent As String = DR.qLicenseAgent
                iForm.setCode(TxtCode.Text, LicType, LicAgent, CmbAgentGroup.EditValue)
                iForm.ShowDialog()

                Dim IsOK As Boolean
                iForm.GetData(LicType, LicAgent, IsOK)

                If IsOK = True Then
                    DR.LicenseType = LicType
                    ' As with the button edit, any accepted double-click edit also resets the
                    ' asset class to "N/A" and the sharing rate to zero.
                    DR.qComAssetClass = "N/A"
                    DR.qLicenseAgent = LicAgent

                    DR.SharingRate = 0
                    DR.KeyInBy = SecurityManager.CurrentUser.U_ID
                    DR.KeyInDate = FendarenServices.UtilityService.g_dtSysNow()

                    gcAgentLending.DataSource = DTLending
                    gvAgentLending.BestFitColumns()
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub gvAgentOthCode_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gvAgentOthCode.DoubleClick
        Try
            ' Repeats BtnEditOtherCode_Click; only the source type, the mapping and the audit
            ' columns change.
            If gvAgentOthCode.FocusedRowHandle > -1 Then
                DTOtherCode = gcAgentOthCode.DataSource
                Dim RowIndex As Integer = gvAgentOthCode.GetFocusedDataSourceRowIndex
                Dim DR As FendarenServiceRef.RS_SDFCP.DsProAgyBo._AgentOthCodeMapSdfRow = DTOtherCode(RowIndex)

                Dim iForm As New FormRAGAgentOtherCodeSdf
                Dim SourceType As String = DR.SourceType
                Dim CodeMap As String = DR.qAgentCodeMap

                iForm.setCode(TxtCode.Text, SourceType, CodeMap)
                iForm.ShowDialog()

                Dim IsOK As Boolean
                iForm.GetData(SourceType, CodeMap, IsOK)

                If IsOK = True Then
                    DR.SourceType = SourceType
                    DR.qAgentCodeMap = CodeMap
                    DR.KeyInBy = SecurityManager.CurrentUser.U_ID
                    DR.KeyInDate = FendarenServices.UtilityService.g_dtSysNow()

                    gcAgentOthCode.DataSource = DTOtherCode
                    gvAgentOthCode.BestFitColumns()
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub gvSpecialRate_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gvSpecialRate.DoubleClick
        Try
            ' Repeats BtnEditBaseRate_Click, including the DBNull behaviour of the effective date.
            If gvSpecialRate.FocusedRowHandle > -1 Then
                DTSpecialRate = gcSpecialRate.DataSource
                Dim RowIndex As Integer = gvSpecialRate.GetFocusedDataSourceRowIndex
                Dim DR As FendarenServiceRef.RS_SDFCP.DsProAgyBo._AgentBaseRateChartSdfRow = DTSpecialRate(RowIndex)

                Dim iForm As New FormRAGAgentBaseRateSdf
                Dim EffectiveDate As Date = DR.EffectiveDate
                Dim CommAssetClass As String = DR.qCommAssetClass
                Dim AccountCat As String = DR.AccountCAT
                Dim BaseRate As Double = DR.BaseRate

                iForm.setCode(TxtCode.Text, EffectiveDate, CommAssetClass, AccountCat, BaseRate)
                iForm.ShowDialog()

                Dim IsOK As Boolean
                iForm.GetData(EffectiveDate, CommAssetClass, AccountCat, BaseRate, IsOK)

                If IsOK = True Then
                    DR.EffectiveDate = EffectiveDate
                    DR.qCommAssetClass = CommAssetClass
                    DR.AccountCAT = AccountCat
                    DR.BaseRate = BaseRate
                    DR.KeyInBy = SecurityManager.CurrentUser.U_ID
                    ' The stamp uses the time from UtilityService rather than the local clock,
                    ' matching every other edit handler here.
                    DR.KeyInDate = FendarenServices.UtilityService.g_dtSysNow()

                    gcSpecialRate.DataSource = DTSpecialRate
                    gvSpecialRate.BestFitColumns()
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
