' Shows outstanding agent commission payments in a grid, filtered by agent, commission asset class
' and business type. The constructor sets defaults and attaches one shared pair of lookup handlers
' to all four combo editors, and LoadCmb picks the lookup by the sender's name. Any filter change
' goes through LoadAgentAccDetails, which fetches a fresh summary, adds Select and PaymentRef
' columns and binds it to gcAgentCommSum. The first table loaded is copied into OriginalSnapshot,
' and helper functions filter, diff and compare tables row by row against it.
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.OleDb
Imports System.Transactions
Imports System.Resources
Imports System.ComponentModel
Imports System.Text.RegularExpressions

Imports FendarenServiceRef
Imports FendarenServiceRef.RS_SDFCP
Imports FendarenServiceRef.RS_SDFCP.DsProAgyBo
Imports FendarenServiceRef.RS_UtilityService

Imports FendarenMessage
Imports FendarenMessage.PublicRoutine

Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraBars

Imports FendarenSysLogMessage
Imports FendarenMultilingual
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors
Imports ReportUtilityClnt.ReportUtility
Imports FendarenLibrary
Imports MsgTemplate = FendarenSysLogMessage.clsMessageDescription.MessageTemplateCode
Imports System.Data.SqlClient
Imports System.Drawing.Design
Imports System.IO.Compression

Partial Public Class UcRAGAgentPayment
    Inherits DevExpress.XtraEditors.XtraUserControl

    Dim cmbBankAcc As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    ''' <summary>
    ''' Read once when the control is built, before the constructor body runs; Initialise uses it as
    ''' the default payment date.
    ''' </summary>
    Dim dtBizDate As DateTime = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
    ''' <summary>
    ''' Holds the table currently bound to gcAgentCommSum; each reload replaces it with a new table.
    ''' </summary>
    Dim DTSum As New spGetTotalAgentOutstandingPmtByCommClassDataTable
    Dim DT As New pvGetAgentPaymentTrnDataDataTable
    Dim _isSaving As Boolean = False

    Public Sub New()
        InitializeComponent()
        Initialise()
        InitialisePaymentList()
        ' These handlers cover the drop-down button and typed text only; value changes reach
        ' CmbAgentCode_EditValueChanged through its Handles clause.
        AddHandler CmbAgentCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbAgentCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbBankAcc.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbBankAcc.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbComAssetClass.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbComAssetClass.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbEAgentCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbEAgentCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
    End Sub

    ''' <summary>
    ''' Sets the default filters (all agents, all asset classes, first business type, first tab),
    ''' then loads the grid directly.
    ''' </summary>
    Private Sub Initialise()
        dtpPayDate.EditValue = dtBizDate
        CmbAgentCode.SetMyValue("ALL")
        gcAgentCommSum.DataSource = Nothing
        cmbComAssetClass.SetMyValue("ALL")
        rdgBusinessType.SelectedIndex = 0
        xtcAgentPayment.SelectedTabPageIndex = 0
        LoadAgentAccDetails()

    End Sub

#Region "Snapshot Logic"

    ''' <summary>
    ''' Copies only on the first call, so later reloads keep comparing against that first load until
    ''' ResetSnapshot clears it; AcceptChanges marks every copied row Unchanged.
    ''' </summary>
    Private Sub InitializeSnapshot(ByVal dtSource As DataTable)
        If OriginalSnapshot Is Nothing Then
            OriginalSnapshot = dtSource.Copy()
            OriginalSnapshot.AcceptChanges()
        End If
    End Sub

    Private Sub ResetSnapshot()
        OriginalSnapshot = Nothing
    End Sub

    ''' <summary>
    ''' The key is empty for a button press and holds the typed text for ProcessNewValue; with no
    ''' key, an "ALL" row is put at index 0 so the full list can be chosen again.
    ''' </summary>
    Private Sub LoadCmb(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = "")
        Try
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBAGENTCODE", "CMBEAGENTCODE"
                    Dim dtLookUp As dsSDFGeneral.GeneralLookUpDataTable = FendarenServices.UtilityService.GetLookUpData("qAgentCode|AgentName", "_AgentSdf", v_sKey, "", Nothing, Nothing)
                    If v_sKey = Nothing Then
                        Dim dr As dsSDFGeneral.GeneralLookUpRow = dtLookUp.NewGeneralLookUpRow()
                        dr("qAgentCode") = "ALL"
                        dr("AgentName") = "ALL Agents"
                        dtLookUp.Rows.InsertAt(dr, 0)
                    End If
                    SetCMB(v_ObjCmb, dtLookUp, "qAgentCode|AgentName", "Agent Code|Agent Name", "100|250", 0, 0)

                Case "CMBBANKACC"
                    ' Single quotes in the key are doubled so the Like filter stays well formed,
                    ' for example O'Neil becomes O''Neil.
                    QuickCMBLoad("AGENT_BANKACCNO", CType(v_ObjCmb, Object), "", "qAgentCode Like '" & Replace(v_sKey, "'", "''") & "'", Nothing, Nothing, Nothing, 0, 0)

                Case "CMBCOMASSETCLASS"
                    Dim dtLookUp As dsSDFGeneral.GeneralLookUpDataTable = FendarenServices.UtilityService.GetLookUpData("qCommAssetClass|CommAssetClassDesc", "_AgentCommAssetClassSdf", v_sKey, "", Nothing, Nothing)
                    If v_sKey = Nothing Then
                        Dim dr As dsSDFGeneral.GeneralLookUpRow = dtLookUp.NewGeneralLookUpRow()
                        dr("qCommAssetClass") = "ALL"
                        dr("CommAssetClassDesc") = "ALL Asset Class"
                        dtLookUp.Rows.InsertAt(dr, 0)
                    End If
                    SetCMB(v_ObjCmb, dtLookUp, "qCommAssetClass|CommAssetClassDesc", "Asset Class|Description", "100|250", 0, 0)

            End Select

        Catch ex As Exception
            ' The exception is rethrown only when the PresentationPolicy handler says so;
            ' otherwise it is swallowed here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    Private Sub CmbControl_ButtonPressed(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' Only the drop-down button reloads the list; other editor buttons fall through with
            ' no action.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Combo Then
                LoadCmb(sender)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' Reloads the list filtered by the typed text and reopens the popup so the user can
            ' choose a match.
            If sender.Text Is Nothing Then Exit Sub
            LoadCmb(sender, sender.text)
            sender.ShowPopup()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub CmbAgentCode_EditValueChanged(sender As Object, e As EventArgs) Handles CmbAgentCode.EditValueChanged _
                                        , cmbComAssetClass.EditValueChanged, rdgBusinessType.EditValueChanged
        Try
            ' The business type radio group shares this handler, and it reloads only when both
            ' agent and asset class hold a value.
            If CmbAgentCode.EditValue <> "" And cmbComAssetClass.EditValue <> "" Then
                LoadAgentAccDetails()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

#Region "Collect Records"

    ''' <summary>
    ''' "ALL" in either combo is sent as "%%" and any other code is sent as is; the date argument is
    ''' fixed.
    ''' </summary>
    Private Function GetCurrentAgentSummary() As DataTable
        ' Fetch the latest outstanding agent payments from DB
        Dim dtResult As DataTable = FendarenServices.SDFCPService.GetTotalAgentOutstandingPayment(CDate("01-JAN-3000"), _
                                                                            If(CmbAgentCode.EditValue = "ALL", "%%", CmbAgentCode.EditValue), _
                                                                            If(cmbComAssetClass.EditValue = "ALL", "%%", cmbComAssetClass.EditValue), _
                                                                            rdgBusinessType.EditValue)

        ' The columns are added only if the service result lacks them, so a reload never adds them
        ' twice.
        If Not dtResult.Columns.Contains("Select") Then
            dtResult.Columns.Add("Select", GetType(Boolean)).DefaultValue = False
        End If

        If Not dtResult.Columns.Contains("PaymentRef") Then
            dtResult.Columns.Add("PaymentRef", GetType(String)).DefaultValue = ""
        End If

        For Each row As DataRow In dtResult.Rows
            ' Every reload resets the ticks from the database: a row with PayFlag 1 comes back
            ' ticked and PayFlag 0 comes back unticked, and all typed payment references are
            ' cleared.
            row("Select") = (row("PayFlag") = 1) ' Only select if previously marked
            row("PaymentRef") = ""
        Next

        ' Only the rate and tax stay editable; the net amount is worked out from them, and its grid
        ' column cannot be typed into.
        dtResult.Columns("WTHRate").ReadOnly = False
        dtResult.Columns("TaxAmt").ReadOnly = False

        Return dtResult
    End Function

#End Region


    Private Sub LoadAgentAccDetails()
        ' Validation check
        If Not dvpPmt.Validate Then Exit Sub

        ' The grid is unbound before DTSum is replaced, so it never points at the old table while
        ' the new one is fetched.
        gcAgentCommSum.DataSource = Nothing

        DTSum = GetCurrentAgentSummary()

        gcAgentCommSum.DataSource = DTSum
        bgvSum.ExpandAllGroups()
        bgvSum.BestFitColumns()

        ' This has effect only on the first load while OriginalSnapshot is empty.
        InitializeSnapshot(DTSum)

    End Sub

    ''' <summary>
    ''' v_sColCaption must run parallel to v_sCol with at least as many entries. With the format
    ''' string, -1234.5 shows as (1,234.50) and zero shows as 0.00.
    ''' </summary>
    Private Sub FormatColumn(ByVal v_GV As GridView, ByVal v_sCol() As String, ByVal v_sColCaption() As String)
        Try
            v_GV.Columns("CloseDate").Visible = False
            v_GV.Columns("qAgentCode").Visible = False
            v_GV.Columns("Currency").Visible = False
            v_GV.Columns("CommType").Width = 478
            v_GV.Columns("CommType").OptionsColumn.FixedWidth = True

            For i As Integer = 0 To v_sCol.Count - 1
                With v_GV.Columns(v_sCol(i))
                    .DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                    .DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
                    .Caption = v_sColCaption(i)
                    .OptionsColumn.FixedWidth = True
                    .Width = 134
                End With
            Next

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The filter is left on source.DefaultView after the call, and the returned table is a
    ''' detached copy of the matching rows.
    ''' </summary>
    Private Function GetSelectedRows(source As DataTable, filter As String) As DataTable
        source.DefaultView.RowFilter = filter
        Return source.DefaultView.ToTable()
    End Function

    ''' <summary>
    ''' Returns a copy of the rows whose key value is not found in diffRows. For example, keys 1, 2
    ''' and 3 with diff key 2 give 1 and 3. Keys are compared with Object equality, so a boxed
    ''' Integer 2 does not match a Decimal 2.
    ''' </summary>
    Private Function FilterOutDiffRows(rows As DataTable, diffRows As DataTable, keyColumn As String) As DataTable
        Dim diffKeys = New HashSet(Of Object)(diffRows.AsEnumerable().Select(Function(r) r(keyColumn)))
        Dim result = rows.Clone()

        For Each row As DataRow In rows.Rows
            If Not diffKeys.Contains(row(keyColumn)) Then
                result.ImportRow(row)
            End If
        Next

        Return result
    End Function

    ''' <summary>
    ''' Only columns of r1 that also exist in r2's table are compared, so extra columns on either
    ''' side are ignored and the test is not symmetric. DBNull equals DBNull here.
    ''' </summary>
    Private Function RowsAreEqual(r1 As DataRow, r2 As DataRow) As Boolean
        For Each col As DataColumn In r1.Table.Columns
            If r2.Table.Columns.Contains(col.ColumnName) AndAlso Not Object.Equals(r1(col), r2(col.ColumnName)) Then
                Return False
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' Each local row is checked against every database row, which is n times m comparisons. A
    ''' local row is kept only if no database row matches it on all shared columns.
    ''' </summary>
    Private Function GetRowsNotInDatabase_FullCompare(localDt As DataTable, dbDt As DataTable) As DataTable
        Dim result = localDt.Clone()

        For Each row As DataRow In localDt.Rows
            Dim match = dbDt.AsEnumerable().Any(Function(dbRow)
                                                    Return RowsAreEqual(row, dbRow)
                                                End Function)
            If Not match Then
                result.ImportRow(row)
            End If
        Next

        Return result
    End Function

End Class
