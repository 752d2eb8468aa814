' Implements event handlers for the agent form that copy the home address into the mailing fields,
' flag an agent code that already exists, tie the upline to the agent's own code, and set product
' eligibility for every product at once. Four of the handlers export a grid to an .xls file, and
' three delete the focused row from the license, lending or other-code grid. Each delete copies
' the row into a matching removal table (DTRemoveLicense, DTRemoveLending, DTRemoveOthCode) and
' then drops it from the table bound to the grid. The license and lending deletes then rebuild the
' Eligible flags of the product grid from whatever license and lending rows remain. Every handler
' sends exceptions to ExceptionPolicy.HandleException with "PresentationPolicy" and rethrows only
' when that call returns True; otherwise the error is absorbed and the handler simply ends.
#Region "Imports"

Imports ExceptionPolicy
Imports Fendaren.CommLib.vbPresentation.Public_Class

Imports FendarenControls
Imports DevExpress.Utils
Imports FendarenServiceRef
Imports DevExpress
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Charts.Utils
Imports DevExpress.XtraTreeList.Columns
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraCharts
Imports DevExpress.XtraPivotGrid
Imports System.IO.Compression
Imports Ionic.Zip
Imports DevExpress.XtraEditors.DXErrorProvider

#End Region

Partial Public Class FormAgent
    Inherits DevExpress.XtraEditors.XtraForm


#Region "ChkMailAddress_CheckedChanged"
    ''' <summary>
    ''' Each mailing field is overwritten from its matching address field only while the box is
    ''' checked. Unchecking it leaves the copied values in place and does not restore earlier ones.
    ''' </summary>
    Private Sub ChkMailAddress_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkMailAddress.CheckedChanged
        Try
            If TxtAddress.Text IsNot Nothing AndAlso ChkMailAddress.Checked Then
                TxtMailAddress.Text = TxtAddress.Text
            End If
            If TxtAddress2.Text IsNot Nothing AndAlso ChkMailAddress.Checked Then
                TxtMailAddress2.Text = TxtAddress2.Text
            End If

            If CmbAddress3.Text IsNot Nothing AndAlso ChkMailAddress.Checked Then
                CmbMailAddress3.Text = CmbAddress3.Text
            End If

            If CmbAddress4.Text IsNot Nothing AndAlso ChkMailAddress.Checked Then
                CmbMailAddress4.Text = CmbAddress4.Text
            End If

            If CmbAddress5.Text IsNot Nothing AndAlso ChkMailAddress.Checked Then
                CmbMailAddress5.Text = CmbAddress5.Text
            End If
        Catch ex As System.Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub
#End Region


#Region "TxtCode_LostFocus"
    Private Sub TxtCode_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtCode.LostFocus
        Try
            ' The duplicate check runs only when m_Mode is "Dup" or m_Code is empty; VB's Or
            ' evaluates both comparisons. In any other state the code's error text and
            ' CausesValidation are left as they were.
            If m_Mode = "Dup" Or m_Code = "" Then

                Dim dt As New RS_SDFCP.DsProAgyBo._AgentSdfDataTable

                ' The service is asked for agent data under the typed code, and any returned row
                ' means the code is already in use.
                dt = FendarenServices.SDFCPService.GetAgentData(TxtCode.Text)

                ' Setting ErrorText marks the editor with the message. The Else branch clears that
                ' mark and restores CausesValidation, so a code corrected after an earlier clash
                ' is accepted again.
                If dt.Rows.Count > 0 Then
                    TxtCode.ErrorText = "Duplicated Agent Code"
                    TxtCode.CausesValidation = False
                Else
                    TxtCode.ErrorText = ""
                    TxtCode.CausesValidation = True
                End If
            End If
        Catch ex As System.Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub
#End Region

#Region "chkUpAgtCode_CheckedChanged"
    Private Sub chkUpAgtCode_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUpAgtCode.CheckedChanged

        Try

            ' When checked, the upline is forced to the agent's own code and locked; both
            ' SetMyValue and Text are set so the editor value and the shown text agree. When
            ' unchecked, the upline is unlocked and SetMyValue is given an empty string, so the
            ' user has to choose an upline again.
            If chkUpAgtCode.Checked Then
                CmbUpline.Enabled = False
                CmbUpline.SetMyValue(TxtCode.EditValue)
                CmbUpline.Text = TxtCode.EditValue
            Else
                CmbUpline.Enabled = True

                CmbUpline.SetMyValue("")
            End If
        Catch ex As System.Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub
#End Region


#Region "chkAll_CheckedChanged"
    Private Sub chkAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAll.CheckedChanged

        Try

            Dim DT As New System.Data.DataTable

            ' The grid's DataSource is taken as a DataTable, so edits go straight into the table
            ' the product grid shows. Every row's Eligible receives the header box's CheckState,
            ' so all products follow that one box.
            DT = gcAgtProduct.DataSource
            For i As Integer = 0 To DT.Rows.Count - 1
                DT(i)("Eligible") = chkAll.CheckState
            Next

        Catch ex As System.Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub
#End Region


#Region "BtnExcel"
    ''' <summary>
    ''' The dialog's result is not tested; the export depends only on FileName being non-empty.
    ''' Cancelling a fresh dialog leaves FileName empty, so nothing is written, and the filter
    ''' offers only the .xls extension.
    ''' </summary>
    Private Sub BtnExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExcel.Click
        Try
            Dim SaveFile As New SaveFileDialog

            SaveFile.Filter = "Excel SpreadSheet (*.xls)|*.xls"

            SaveFile.ShowDialog()

            If SaveFile.FileName <> "" Then
                gcAgentLicense.ExportToXls(SaveFile.FileName)
            End If

        Catch ex As System.Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub
#End Region

#Region "BtnExcelLending"
    ''' <summary>
    ''' Works like BtnExcel_Click but exports the lending grid.
    ''' </summary>
    Private Sub BtnExcelLending_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExcelLending.Click
        Try
            Dim SaveFile As New SaveFileDialog

            SaveFile.Filter = "Excel SpreadSheet (*.xls)|*.xls"

            SaveFile.ShowDialog()

            If SaveFile.FileName <> "" Then
                gcAgentLending.ExportToXls(SaveFile.FileName)
            End If

        Catch ex As System.Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub
#End Region


#Region "BtnExcelOtherCode"
    ''' <summary>
    ''' Works like BtnExcel_Click but exports the other-code grid.
    ''' </summary>
    Private Sub BtnExcelOtherCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExcelOthCode.Click
        Try
            Dim SaveFile As New SaveFileDialog

            SaveFile.Filter = "Excel SpreadSheet (*.xls)|*.xls"

            SaveFile.ShowDialog()

            If SaveFile.FileName <> "" Then
                gcAgentOthCode.ExportToXls(SaveFile.FileName)
            End If

        Catch ex As System.Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub
#End Region

#Region "BtnExcelBaseRate"
    ''' <summary>
    ''' Works like BtnExcel_Click but exports the special-rate grid.
    ''' </summary>
    Private Sub BtnExcelBaseRate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExcelBaseRate.Click
        Try
            Dim SaveFile As New SaveFileDialog

            SaveFile.Filter = "Excel SpreadSheet (*.xls)|*.xls"

            SaveFile.ShowDialog()

            If SaveFile.FileName <> "" Then
                gcSpecialRate.ExportToXls(SaveFile.FileName)
            End If

        Catch ex As System.Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub
#End Region


#Region "BtnDelete"
    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        Try
            ' Nothing happens unless a data row has focus; negative row handles, such as no focus
            ' or a group row, are skipped.
            If gvAgentLicense.FocusedRowHandle > -1 Then

                Dim SelectedIndex As Integer

                ' Both tables are read back from their grids because the eligibility rebuild below
                ' needs the current lending rows as well as the licenses.
                DTLicense = gcAgentLicense.DataSource
                DTLending = gcAgentLending.DataSource

                ' GetFocusedDataSourceRowIndex converts the focused view row, which may be sorted
                ' or filtered, into its index in the bound table, which is what
                ' DTLicense(SelectedIndex) needs.
                SelectedIndex = gvAgentLicense.GetFocusedDataSourceRowIndex()

                ' The license type is read before the row is removed, because it is needed for the
                ' lookup and the removal key.
                Dim LicenseCode As String = DTLicense(SelectedIndex)("LicenseType")

                ' The row is queued in DTRemoveLicense only if no row with this agent code and
                ' license type is already there. Deleting, re-adding and deleting the same license
                ' again therefore queues one row, not two with the same key. ItemArray copies
                ' every column value by position, so the removal table must have the same column
                ' layout as the license table.
                If DTRemoveLicense.FindByqAgentCodeLicenseType(TxtCode.Text, LicenseCode) Is Nothing Then
                    DRRemoveLicense = DTRemoveLicense.New_AgentLicenseInfoSdfRow
                    DRRemoveLicense.ItemArray = DTLicense(SelectedIndex).ItemArray

                    DTRemoveLicense.Rows.Add(DRRemoveLicense)
                End If

                ' Rows.Remove detaches the row from the table, so after this the queued copy is
                ' the only record of it.
                DTLicense.Rows.Remove(DTLicense(SelectedIndex))

                gcAgentLicense.DataSource = DTLicense

                Dim CheckLicenseArr As String = FendarenServices.UtilityService.GetDesc("qComAssetClass", "_AgentLicenseAssetSdf", "LicenseType", LicenseCode, "")
                Dim CheckLicenseArr2() As String = CheckLicenseArr.Split("|")

                Dim Dt As System.Data.DataTable

                'Remove all the eligibility first before refreshing it again
                Dt = gcAgtProduct.DataSource
                For i As Integer = 0 To Dt.Rows.Count - 1
                    Dt(i)("Eligible") = False
                Next

                'Repopulate the whole eligibility again
                For X = 0 To DTLicense.Rows.Count - 1

                    ' For each remaining license, two lookups on _AgentLicenseAssetSdf limited to
                    ' the current agency return the asset classes the license grants
                    ' (qComAssetClass) and its companion license types (LicenseType2), both
                    ' separated by '|'. Single quotes in the agency code are doubled before it is
                    ' placed in the condition, so AB'C becomes AB''C.
                    Dim CheckLicenseArr3 As String = FendarenServices.UtilityService.GetDesc("qComAssetClass", "_AgentLicenseAssetSdf", "LicenseType", DTLicense(X).LicenseType, "AND qAgencyCode = '" & Convert.ToString(CmbAgencyCode.EditValue).Replace("'", "''") & "'")
                    Dim CheckLicense2Arr As String = FendarenServices.UtilityService.GetDesc("LicenseType2", "_AgentLicenseAssetSdf", "LicenseType", DTLicense(X).LicenseType, "AND qAgencyCode = '" & Convert.ToString(CmbAgencyCode.EditValue).Replace("'", "''") & "'")

                    ' A license whose asset-class lookup returns an empty string or "0" grants
                    ' nothing and is skipped.
                    If CheckLicenseArr3 = "" Or CheckLicenseArr3 = "0" Then
                        Continue For
                    End If

                    Dim CheckArr() As String = CheckLicenseArr3.Split("|")

                    Dim CheckLicense2() As String = CheckLicense2Arr.Split("|")

                    Dim ExistListOfLicense As Boolean = False

                    Dim ExistListOfLicenseLending As Boolean = False

                    ' With no companion types listed, the license counts on its own. Otherwise it
                    ' counts only if at least one companion type is still present as a license row
                    ' or a lending row.
                    If CheckLicense2Arr = "" Then
                        ExistListOfLicense = True
                        ExistListOfLicenseLending = True
                    Else

                        'If Exist afterwards, then dont delete
                        For r = 0 To CheckLicense2.Length - 1
                            For Y = 0 To DTLicense.Rows.Count - 1
                                If DTLicense(Y).LicenseType = CheckLicense2(r) Then
                                    ExistListOfLicense = True
                                End If
                            Next
                            For Z = 0 To DTLending.Rows.Count - 1
                                If DTLending(Z).LicenseType = CheckLicense2(r) Then
                                    ExistListOfLicenseLending = True
                                End If
                            Next
                        Next
                    End If

                    ' A skipped license leaves the flags unchanged; otherwise each product whose
                    ' qCommAssetClass equals one of the granted classes becomes Eligible. Example:
                    ' classes "EQ|FI" and companions "L2|L3" with L3 still listed marks every EQ
                    ' and FI product. Flags are only ever set to True here, so a product stays
                    ' eligible if any license or lending row grants it.
                    If Not ExistListOfLicense And Not ExistListOfLicenseLending Then
                        Continue For
                    Else
                        For Y = 0 To CheckArr.Length - 1
                            For Z = 0 To Dt.Rows.Count - 1
                                If Dt(Z)("qCommAssetClass") = CheckArr(Y) Then
                                    Dt(Z)("Eligible") = True
                                End If
                            Next
                        Next
                    End If

                Next

                'Repopulate the whole lending eligibility again
                For X = 0 To DTLending.Rows.Count - 1

                    ' Lending rows use the same lookup and test, so a class granted only through a
                    ' lending tag keeps its products eligible. The two flags are set the same way
                    ' as above; only the order of the inner loops differs, and that does not
                    ' change the outcome.
                    Dim CheckLicenseArr3 As String = FendarenServices.UtilityService.GetDesc("qComAssetClass", "_AgentLicenseAssetSdf", "LicenseType", DTLending(X).LicenseType, "AND qAgencyCode = '" & Convert.ToString(CmbAgencyCode.EditValue).Replace("'", "''") & "'")
                    Dim CheckLicense2Arr As String = FendarenServices.UtilityService.GetDesc("LicenseType2", "_AgentLicenseAssetSdf", "LicenseType", DTLending(X).LicenseType, "AND qAgencyCode = '" & Convert.ToString(CmbAgencyCode.EditValue).Replace("'", "''") & "'")

                    If CheckLicenseArr3 = "" Or CheckLicenseArr3 = "0" Then
                        Continue For
                    End If

                    Dim CheckArr() As String = CheckLicenseArr3.Split("|")

                    Dim CheckLicense2() As String = CheckLicense2Arr.Split("|")

                    Dim ExistListOfLicense As Boolean = False

                    Dim ExistListOfLicenseLending As Boolean = False

                    If CheckLicense2Arr = "" Then
                        ExistListOfLicense = True
                        ExistListOfLicenseLending = True
                    Else

                        'If Exist afterwards, then dont delete
                        For r = 0 To CheckLicense2.Length - 1
                            For Y = 0 To DTLending.Rows.Count - 1
                                If DTLending(Y).LicenseType = CheckLicense2(r) Then
                                    ExistListOfLicenseLending = True
                                End If
                            Next
                            For Z = 0 To DTLicense.Rows.Count - 1
                                If DTLicense(Z).LicenseType = CheckLicense2(r) Then
                                    ExistListOfLicense = True
                                End If
                            Next
                        Next
                    End If

                    If Not ExistListOfLicense And Not ExistListOfLicenseLending Then
                        Continue For
                    Else
                        For Y = 0 To CheckArr.Length - 1
                            For Z = 0 To Dt.Rows.Count - 1
                                If Dt(Z)("qCommAssetClass") = CheckArr(Y) Then
                                    Dt(Z)("Eligible") = True
                                End If
                            Next
                        Next
                    End If

                Next
                ' The rebuilt table is assigned back to the product grid.
                gcAgtProduct.DataSource = Dt
            End If

        Catch ex As System.Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub
#End Region

#Region "BtnDeleteLending"
    Private Sub BtnDeleteLending_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDeleteLending.Click
        Try
            ' Like the license delete, this runs only for a focused data row and maps the view row
            ' to its index in the bound lending table.
            If gvAgentLending.FocusedRowHandle > -1 Then

                Dim SelectedIndex As Integer

                DTLending = gcAgentLending.DataSource
                DTLicense = gcAgentLicense.DataSource

                SelectedIndex = gvAgentLending.GetFocusedDataSourceRowIndex()

                ' Both key values are read before the row is removed, since the removed row can no
                ' longer be indexed.
                Dim LicenseCode As String = DTLending(SelectedIndex)("LicenseType")
                Dim qLicenseAgent As String = DTLending(SelectedIndex)("qLicenseAgent")

                ' The lookup for an existing queued row uses agent code, qLicenseAgent, a fixed
                ' asset class of "N/A" and the license type. A row is queued only when no row with
                ' that key is found, and ItemArray copies all of its columns.
                If DTRemoveLending.FindByqAgentCodeqLicenseAgentqComAssetClassLicenseType(TxtCode.Text, qLicenseAgent, "N/A", LicenseCode) Is Nothing Then
                    DRRemoveLending = DTRemoveLending.New_AgentLendingTaggingSdfRow
                    DRRemoveLending.ItemArray = DTLending(SelectedIndex).ItemArray

                    DTRemoveLending.Rows.Add(DRRemoveLending)
                End If

                ' After removal, the rebuild below works from the reduced lending table, so any
                ' asset class granted only by the deleted lending row loses its Eligible flag.
                DTLending.Rows.Remove(DTLending(SelectedIndex))

                gcAgentLending.DataSource = DTLending

                Dim CheckLicenseArr As String = gvAgentLending.GetFocusedRowCellValue(gccLendingLicenseType)

                Dim Dt As System.Data.DataTable

                'Remove all the eligibility first before refreshing it again
                Dt = gcAgtProduct.DataSource
                For i As Integer = 0 To Dt.Rows.Count - 1
                    Dt(i)("Eligible") = False
                Next

                'Repopulate the whole eligibility again
                For X = 0 To DTLicense.Rows.Count - 1

                    Dim CheckLicenseArr3 As String = FendarenServices.UtilityService.GetDesc("qComAssetClass", "_AgentLicenseAssetSdf", "LicenseType", DTLicense(X).LicenseType, "AND qAgencyCode = '" & Convert.ToString(CmbAgencyCode.EditValue).Replace("'", "''") & "'")
                    Dim CheckLicense2Arr As String = FendarenServices.UtilityService.GetDesc("LicenseType2", "_AgentLicenseAssetSdf", "LicenseType", DTLicense(X).LicenseType, "AND qAgencyCode = '" & Convert.ToString(CmbAgencyCode.EditValue).Replace("'", "''") & "'")

                    If CheckLicenseArr3 = "" Or CheckLicenseArr3 = "0" Then
                        Continue For
                    End If

                    Dim CheckArr() As String = CheckLicenseArr3.Split("|")

                    Dim CheckLicense2() As String = CheckLicense2Arr.Split("|")

                    Dim ExistListOfLicense As Boolean = False

                    Dim ExistListOfLicenseLending As Boolean = False

                    If CheckLicense2Arr = "" Then
                        ExistListOfLicense = True
                        ExistListOfLicenseLending = True
                    Else

                        'If Exist afterwards, then dont delete
                        For r = 0 To CheckLicense2.Length - 1
                            For Y = 0 To DTLicense.Rows.Count - 1
                                If DTLicense(Y).LicenseType = CheckLicense2(r) Then
                                    ExistListOfLicense = True
                                End If
                            Next
                            For Z = 0 To DTLending.Rows.Count - 1
                                If DTLending(Z).LicenseType = CheckLicense2(r) Then
                                    ExistListOfLicenseLending = True
                                End If
                            Next
                        Next
                    End If

                    If Not ExistListOfLicense And Not ExistListOfLicenseLending Then
                        Continue For
                    Else
                        For Y = 0 To CheckArr.Length - 1
                            For Z = 0 To Dt.Rows.Count - 1
                                If Dt(Z)("qCommAssetClass") = CheckArr(Y) Then
                                    Dt(Z)("Eligible") = True
                                End If
                            Next
                        Next
                    End If

                Next

                'Repopulate the whole lending eligibility again
                For X = 0 To DTLending.Rows.Count - 1

                    Dim CheckLicenseArr3 As String = FendarenServices.UtilityService.GetDesc("qComAssetClass", "_AgentLicenseAssetSdf", "LicenseType", DTLending(X).LicenseType, "AND qAgencyCode = '" & Convert.ToString(CmbAgencyCode.EditValue).Replace("'", "''") & "'")
                    Dim CheckLicense2Arr As String = FendarenServices.UtilityService.GetDesc("LicenseType2", "_AgentLicenseAssetSdf", "LicenseType", DTLending(X).LicenseType, "AND qAgencyCode = '" & Convert.ToString(CmbAgencyCode.EditValue).Replace("'", "''") & "'")

                    If CheckLicenseArr3 = "" Or CheckLicenseArr3 = "0" Then
                        Continue For
                    End If

                    Dim CheckArr() As String = CheckLicenseArr3.Split("|")

                    Dim CheckLicense2() As String = CheckLicense2Arr.Split("|")

                    Dim ExistListOfLicense As Boolean = False

                    Dim ExistListOfLicenseLending As Boolean = False

                    If CheckLicense2Arr = "" Then
                        ExistListOfLicense = True
                        ExistListOfLicenseLending = True
                    Else

                        'If Exist afterwards, then dont delete
                        For r = 0 To CheckLicense2.Length - 1
                            For Y = 0 To DTLending.Rows.Count - 1
                                If DTLending(Y).LicenseType = CheckLicense2(r) Then
                                    ExistListOfLicenseLending = True
                                End If
                            Next
                            For Z = 0 To DTLicense.Rows.Count - 1
                                If DTLicense(Z).LicenseType = CheckLicense2(r) Then
                                    ExistListOfLicense = True
                                End If
                            Next
                        Next
                    End If

                    If Not ExistListOfLicense And Not ExistListOfLicenseLending Then
                        Continue For
                    Else
                        For Y = 0 To CheckArr.Length - 1
                            For Z = 0 To Dt.Rows.Count - 1
                                If Dt(Z)("qCommAssetClass") = CheckArr(Y) Then
                                    Dt(Z)("Eligible") = True
                                End If
                            Next
                        Next
                    End If

                Next
                ' The rebuilt table is assigned back to the product grid.
                gcAgtProduct.DataSource = Dt

            End If
        Catch ex As System.Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub
#End Region


#Region "BtnDeleteOtherCode"
    Private Sub BtnDeleteOtherCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDeleteOthCode.Click
        Try

            ' Deleting an other-code row does not touch product eligibility; it only queues the
            ' row and removes it.
            If gvAgentOthCode.FocusedRowHandle > -1 Then

                Dim SelectedIndex As Integer

                DTOtherCode = gcAgentOthCode.DataSource

                SelectedIndex = gvAgentOthCode.GetFocusedDataSourceRowIndex()

                ' SourceType is read first because together with the agent code it forms the key
                ' used to check DTRemoveOthCode for a row already queued.
                Dim Source As String = DTOtherCode(SelectedIndex)("SourceType")

                If DTRemoveOthCode.FindBySourceTypeqAgentCode(Source, TxtCode.Text) Is Nothing Then

                    DRRemoveOthCode = DTRemoveOthCode.New_AgentOthCodeMapSdfRow
                    DRRemoveOthCode.ItemArray = DTOtherCode(SelectedIndex).ItemArray

                    DTRemoveOthCode.Rows.Add(DRRemoveOthCode)
                End If

                ' The row is detached here, so the copy in DTRemoveOthCode is the only record left
                ' of it.
                DTOtherCode.Rows.Remove(DTOtherCode(SelectedIndex))

                gcAgentOthCode.DataSource = DTOtherCode

            End If

        Catch ex As System.Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub
#End Region


End Class
