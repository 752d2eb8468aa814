' Drives a derivative event management screen. The enquiry button turns the filter combos into
' service arguments, using "ALLFUNDS" or "%%" for empty filters, then loads the result into the
' class field DT and binds it to the grid. The knockout, coupon and fixing buttons each call
' ExecuteEvent with their own flags and allowed status list. ExecuteEvent confirms, checks status
' and underlying setup, and then submits the selected rows with the knock-out dates and fee. The
' combo events fill lookups on demand through LoadCmbCtrl, and the grid events hide or merge
' repeated cells by qMasterID and PeriodNo.
Imports FendarenServiceRef

Partial Public Class UcRPDEVEventMngt
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Init State Structure"
    'Couple of state value may change if the grid structure has been change.

#End Region

#Region "Initialize"
    ''' <summary>
    ''' Returns the screen to its starting state and is called by Clear and after a successful
    ''' execution. The filters go back to empty, which enquiry reads as "all". The grid is unbound,
    ''' so ExecuteEvent exits early until a new enquiry runs. All three dates take the business
    ''' date.
    ''' </summary>
    Private Sub Initialize()

        'Initialize Header
        cmbFundGroup.SetMyValue("")
        cmbStockCode.SetMyValue("")
        cmbDerType.SetMyValue("")
        cmbFundCoID.SetMyValue("")
        cmbAgentCode.SetMyValue("")

        'Initialize Grid
        gcDEVEvtMngt.DataSource = Nothing

        ' Initialize Knock Out 
        dtpTradeDate.EditValue = FendarenServices.UtilityService.GetBoBizDate(0, 0)
        ' Account and settle dates copy the trade date's value, so they start equal but can still
        ' be edited separately.
        dtpAccDate.EditValue = dtpTradeDate.EditValue
        dtpSettleDate.EditValue = dtpTradeDate.EditValue
        txtHandlingFee.Text = 0
        rgHFSplitMethod.SelectedIndex = 0

    End Sub
#End Region

#Region "Execute Event"

    ''' <summary>
    ''' v_bKO chooses the "Close|Knockout" wording and, with v_bCoupon and v_bFixing, is passed to
    ''' the service. v_sValidStatusDesc is used only in the message text. v_sValidStatusFlag is a
    ''' pipe-delimited list of allowed StatusFlag values.
    ''' </summary>
    Private Sub ExecuteEvent(ByVal v_bKO As Boolean, ByVal v_bCoupon As Boolean, ByVal v_bFixing As Boolean,
                             ByVal v_sValidStatusDesc As String, ByVal v_sValidStatusFlag As String)
        Try
            ' With the grid unbound there are no rows on screen to act on.
            If gcDEVEvtMngt.DataSource Is Nothing Then Exit Sub

            ' With v_bKO True the prompt reads "Confirm Close|Knockout selected trade(s)?",
            ' otherwise "Confirm Execute selected trade(s)?". Answering No leaves the data
            ' untouched.
            If MessageBox.Show("Confirm " &
                                   IIf(v_bKO = True, "Close|Knockout", "Execute") &
                                   " selected trade(s)?",
                                   IIf(v_bKO = True, "Close|Knockout", "Execute") & " Derivative Event", _
                                   MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                Dim sError As String = ""

                ' Commits pending grid edits, including SelectRow ticks, then takes the grid's
                ' bound table as DT, so the Select and the loop below read what the user sees.
                DT.AcceptChanges()
                DT = gcDEVEvtMngt.DataSource

                Dim sUnderlyingCode As String = ""

                Dim DTDESetup As New FendarenServiceRef.RS_RadarDerivative.DsProDevBo.spGenDerEventDataTable

                '-------------------------------------------------------
                ' Only first leg row can be used because the underlying stock code is in first leg
                '-------------------------------------------------------
                Dim rows() As DataRow = DT.Select("SelectRow = True AND MasterRow = 1")
                '-------------------------------------------------------
                ' STEP 1 : VALIDATE ROW STATUS BEFORE BUILDING DESetup
                ' Only allow processing if ALL selected rows have the correct status.
                '-------------------------------------------------------
                Dim aValidStatusFlags As List(Of String) = v_sValidStatusFlag.Split("|"c).Select(Function(s) s.Trim()).ToList()
                ' Flags are split on "|" and trimmed, so "KI | KO" allows "KI" and "KO". The match
                ' is exact and case-sensitive. Every ineligible row is collected, so the user sees
                ' all of them at once.
                Dim aInvalidRows As New List(Of String)

                ' Check each selected row for validation
                For Each row As DataRow In rows
                    ' If the StatusFlag column is absent the flag is "", which passes only if the
                    ' allowed list holds an empty entry, as "A|" splits into "A" and "".
                    Dim currentFlag As String = If(row.Table.Columns.Contains("StatusFlag"), row("StatusFlag").ToString(), "")
                    Dim currentDesc As String = If(row.Table.Columns.Contains("StatusDesc"), row("StatusDesc").ToString(), "")

                    If Not aValidStatusFlags.Contains(currentFlag) Then
                        Dim rowIdentifier As String = ""
                        ' Rows are identified by qMasterID when that column exists, so the warning
                        ' can point to the trade.
                        If row.Table.Columns.Contains("qMasterID") Then
                            rowIdentifier = $"ID: {row("qMasterID")}"
                        Else
                            rowIdentifier = "Unknown Row"
                        End If

                        aInvalidRows.Add($"{rowIdentifier} (Status: {currentDesc})")
                    End If
                Next

                ' A single ineligible master row stops the whole action before any setup row is
                ' built, so no trade is submitted in part.
                If aInvalidRows.Count > 0 Then
                    Dim sValidDescriptions As String = $"This action is only allowed for rows with Status: {v_sValidStatusDesc}."
                    Dim sInvalidList As String = String.Join(vbCrLf, aInvalidRows)

                    MessageBox.Show($"{sValidDescriptions}{vbCrLf}The following selected row(s) are not eligible:{vbCrLf}{sInvalidList}", _
                                    "Validation Failed", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If

                '-------------------------------------------------------
                ' END STEP 1
                '-------------------------------------------------------
                ' STEP 2 : BUILD DESetup (only after validation passes)
                '-------------------------------------------------------
                For Each ar As DataRow In DT.Rows
                    '-------------------------------------------------------
                    ' Purpose : Execute only for those rows that are Selected
                    '-------------------------------------------------------
                    If ar.Item("SelectRow") = True Then
                        ' Copies every selected row, first legs and later legs alike, into the
                        ' typed setup table by position. DT's columns must therefore line up in
                        ' order with the spGenDerEvent columns.
                        Dim DR As FendarenServiceRef.RS_RadarDerivative.DsProDevBo.spGenDerEventRow
                        DR = DTDESetup.NewspGenDerEventRow()
                        DR.ItemArray = ar.ItemArray
                        DTDESetup.Rows.Add(DR)
                        '-------------------------------------------------------
                        ' Purpose : Validation on assignment of Underlying In Stock Code
                        ' Conditions : Require validation only if there are Coupon Payment (Notional change as well)
                        '-------------------------------------------------------
                        If Not DR.IsNoOfUnitToDateNull AndAlso (Not DR.NoOfUnitToDate = 0) Then


                            ' Only rows whose NoOfUnitToDate is set and non-zero are checked. The
                            ' underlying code is looked up in aaAAASecuritySdf, and an empty or
                            ' "0" result counts as not set up.
                            sUnderlyingCode = FendarenServices.UtilityService.GetDesc("qStockCode", "aaAAASecuritySdf", "qStockCode", _
                                                                                   DR.qUnderlyingCode, "")

                            If sUnderlyingCode = "" Or sUnderlyingCode = "0" Then
                                ' The first missing underlying starts the message with a heading
                                ' line. Each later one adds a "code - name" line, so an underlying
                                ' shared by several rows is listed once per row.
                                If sError = "" Then
                                    sError = "Please setup the following underlying security before proceed!" & vbNewLine &
                                               DR.qUnderlyingCode & " - " & DR.UnderlyingName
                                Else
                                    sError = sError & vbNewLine &
                                             DR.qUnderlyingCode & " - " & DR.UnderlyingName
                                End If
                            End If

                        End If
                    End If
                Next
                '-------------------------------------------------------
                ' END STEP 2
                '-------------------------------------------------------
                If sError <> "" Then
                    ' Any missing underlying blocks the whole submission, and the service is not
                    ' called.
                    MessageBox.Show(sError, "Validation Failed", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
                'If Exececuted successful
                If FendarenServices.RadarDerivativeService.ExecuteDevEvent(DTDESetup, v_bKO, _
                                                                               dtpTradeDate.EditValue, _
                                                                               dtpAccDate.EditValue, _
                                                                               dtpSettleDate.EditValue, _
                                                                               sError, _
                                                                               txtHandlingFee.Text, _
                                                                               rgHFSplitMethod.EditValue, _
                                                                               v_bCoupon, v_bFixing) Then
                    ' On success Initialize unbinds the grid, so another action needs a fresh
                    ' enquiry.
                    MessageBox.Show("Done!", "Execute Derivative Event", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    Initialize()
                Else
                    ' Shows whatever sError holds after the service call returns False.
                    MessageBox.Show(sError, "Processing Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If

        Catch ex As Exception
            ' The exception policy decides whether to rethrow. Throw keeps the original stack, and
            ' otherwise the error is absorbed here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

#Region "Load Events Of Comboboxes"

    ''' <summary>
    ''' Uses the typed text as the lookup key, reloads the list and opens it. VB treats Nothing as
    ''' "" in this comparison, so empty text is skipped. The calls on sender are late-bound.
    ''' </summary>
    Private Sub comboControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            If sender.text <> Nothing Then

                LoadCmbCtrl(sender, sender.text)

                sender.showpopup()

            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The combo button loads the unfiltered list. The close button sets the value to "", which
    ''' enquiry treats as no filter.
    ''' </summary>
    Private Sub comboControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Combo Then
                LoadCmbCtrl(sender)
                sender.showpopup()

            End If

            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Close Then
                sender.editvalue = ""

            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Picks the lookup by the control's upper-cased name, so a renamed combo would no longer load.
    ''' Four combos use QuickCMBLoad with a lookup key, while stock code builds its own query.
    ''' </summary>
    Private Sub LoadCmbCtrl(ByVal v_ObjCtrl As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_skey As String = Nothing)
        Dim sCol As String
        Dim sHead As String
        Dim sWidth As String
        Dim tbl As String

        With v_ObjCtrl.Properties

        End With

        Dim dsCmb As New FendarenServiceRef.RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable

        Try
            Select Case UCase(v_ObjCtrl.Name)
                Case "CMBDERTYPE"
                    ModClientUtility.QuickCMBLoad("DERTYPESDF", _
                                                      v_ObjCtrl, _
                                                      v_skey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBFUNDCOID"
                    ModClientUtility.QuickCMBLoad("COMPANYSDF", _
                                                      v_ObjCtrl, _
                                                      v_skey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBFUNDGROUP"
                    ModClientUtility.QuickCMBLoad("FUNDGRPSDF", _
                                                     v_ObjCtrl, _
                                                     v_skey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBAGENTCODE"
                    ModClientUtility.QuickCMBLoad("AGENTSDF", _
                                                      v_ObjCtrl, _
                                                      v_skey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBSTOCKCODE"
                    ' Columns, headers and widths are parallel pipe-delimited lists and must keep
                    ' the same count, two each here.
                    sCol = "qStockCode|StockName"
                    sHead = "Stock Code|Stock Name"
                    sWidth = "100|250"
                    ' Derived table of distinct stock codes with names, restricted to qMasterFlag
                    ' 1, product types LNK or DEV, and codes not starting with DCI. The typed key
                    ' is passed to GetLookUpData to filter it.
                    tbl = "(Select Distinct Mst.qStockCode, Sec.StockName " &
                          "From BoAAAPositionMstHst as Mst " &
                          "inner join aaAAASecuritySdf as Sec on Mst.qStockCode = Sec.qStockCode " &
                          "where Mst.qMasterFlag =1 And Mst.qProductType In ('LNK','DEV') And Not Mst.qStockCode Like 'DCI%') as DevMstSec"
                    dsCmb = FendarenServices.UtilityService.GetLookUpData(sCol, _
                                                                       tbl, _
                                                                       v_skey, "", Nothing, Nothing)
                    ModClientUtility.SetCMB(v_ObjCtrl, _
                                            dsCmb, _
                                            sCol, _
                                            sHead, _
                                            sWidth, _
                                            0, _
                                            0)

            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

#Region "Button Clicks"
    ''' <summary>
    ''' The table is cleared and unbound before the fetch, so a failed fetch leaves an empty grid.
    ''' Finally always closes the wait form.
    ''' </summary>
    Private Sub btnEnquiry_Click(sender As System.Object, e As System.EventArgs) Handles btnEnquiry.Click
        Try
            ShowWaitForm(True)
            SetWaitFormText("Derivative Event Management", "Generating Data.")

            Dim sFundGroup As String = ""
            Dim sStockCode As String = ""
            Dim sDerType As String = ""
            Dim sFundCoID As String = ""
            Dim sAgentCode As String = ""

            DT.Clear()
            gcDEVEvtMngt.DataSource = Nothing

            '----- If the user select no record, search all records -----
            If cmbFundGroup.EditValue = "" Then
                sFundGroup = "ALLFUNDS"
            Else
                sFundGroup = cmbFundGroup.EditValue
            End If

            ' The fund group uses "ALLFUNDS" for empty, while this and the other filters use "%%".
            If cmbStockCode.EditValue = "" Then
                sStockCode = "%%"
            Else
                sStockCode = cmbStockCode.EditValue
            End If

            If cmbDerType.EditValue = "" Then
                sDerType = "%%"
            Else
                sDerType = cmbDerType.EditValue
            End If

            If cmbFundCoID.EditValue = "" Then
                sFundCoID = "%%"
            Else
                sFundCoID = cmbFundCoID.EditValue
            End If

            If cmbAgentCode.EditValue = "" Then
                sAgentCode = "%%"
            Else
                sAgentCode = cmbAgentCode.EditValue
            End If

            ' The service is given the business date from GetBoBizDate(0, 0), not the trade date
            ' picker.
            DT = FendarenServices.RadarDerivativeService.GenDerEvent(FendarenServices.UtilityService.GetBoBizDate(0, 0), _
                                                                  sDerType, _
                                                                  sFundGroup, _
                                                                  sStockCode, _
                                                                  sFundCoID, _
                                                                  sAgentCode)

            ' Makes SelectRow editable so the grid checkbox can be ticked, because ExecuteEvent
            ' picks rows by that column.
            DT.Columns("SelectRow").ReadOnly = False

            gcDEVEvtMngt.DataSource = DT
            ' Expanding all groups makes every row visible to tick, then columns are sized to
            ' their content.
            gvDEVEvtMngt.ExpandAllGroups()

            gvDEVEvtMngt.BestFitColumns()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        Finally
            ShowWaitForm(False)
        End Try
    End Sub

    Private Sub btnClear_Click_1(sender As System.Object, e As System.EventArgs) Handles btnClear.Click
        Try
            'Clear Value
            Initialize()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Knockout passes all three flags True and allows only the statuses in sCloseStatusFlag.
    ''' </summary>
    Private Sub btnKO_Click(sender As System.Object, e As System.EventArgs) Handles btnKO.Click
        Try
            ' Instruction 6.13.4.4, page 299-300
            ExecuteEvent(True, True, True, "KI,KO,Close", sCloseStatusFlag)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ' Instruction 6.13.4.2, page 298
    Private Sub btnExecuteCoupon_Click(sender As System.Object, e As System.EventArgs) Handles btnExecuteCoupon.Click
        Try
            ' Coupon sets only the coupon flag and checks against sCouponStatusFlag.
            ExecuteEvent(False, True, False, "Coupon Event", sCouponStatusFlag)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ' Instruction 6.13.4.3, page 299
    Private Sub btnFixing_Click(sender As System.Object, e As System.EventArgs) Handles btnFixing.Click
        Try
            ' Fixing sets only the fixing flag and checks against sFixingStatusFlag.
            ExecuteEvent(False, False, True, "Fixing", sFixingStatusFlag)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ' Instruction 6.13.4.1, page 297-298
    Private Sub btnSetUL_Click(sender As System.Object, e As System.EventArgs) Handles btnSetUL.Click
        Try
            ' Opens the underlying setup modally and disposes it on close. The grid is not
            ' reloaded, but ExecuteEvent looks up underlyings afresh, so new setups count at once.
            Dim formSetUL As New FormDevEvtNUnderlyingSdf
            formSetUL.ShowDialog()
            formSetUL.Dispose()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
#End Region

#Region "Grid View Events"
    ''' <summary>
    ''' For columns named in sMergeCell, a cell is not painted when the row above has the same
    ''' qMasterID and PeriodNo. For example, rows 4 and 5 with ID 10 and period 2 leave row 5 blank.
    ''' </summary>
    Private Sub gvDEVEvtMngt_CustomDrawCell(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles gvDEVEvtMngt.CustomDrawCell
        Try

            If sMergeCell.ToList().IndexOf(e.Column.FieldName) >= 0 Then

                ' Negative handles, such as group rows, are left to default drawing.
                If e.RowHandle < 0 Then Return

                Dim OID As Object = gvDEVEvtMngt.GetRowCellValue(e.RowHandle, "qMasterID")
                Dim OIDBO As Object = gvDEVEvtMngt.GetRowCellValue(e.RowHandle - 1, "qMasterID")
                Dim OPeriod As Object = gvDEVEvtMngt.GetRowCellValue(e.RowHandle, "PeriodNo")
                Dim OPeriodBO As Object = gvDEVEvtMngt.GetRowCellValue(e.RowHandle - 1, "PeriodNo")

                ' Row 0 has no row above, so it is always drawn. Setting Handled suppresses the
                ' default painting.
                If e.RowHandle > 0 AndAlso OID.Equals(OIDBO) AndAlso OPeriod.Equals(OPeriodBO) Then

                    e.Handled = True

                End If

            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' qStockCode and DerDescription merge whenever adjacent values are equal, even across
    ''' different masters.
    ''' </summary>
    Private Sub gvDEVEvtMngt_CellMerge(sender As System.Object, e As DevExpress.XtraGrid.Views.Grid.CellMergeEventArgs) Handles gvDEVEvtMngt.CellMerge

        If e.Column.FieldName = "qStockCode" OrElse e.Column.FieldName = "DerDescription" Then
            Dim value1 As Object = gvDEVEvtMngt.GetRowCellValue(e.RowHandle1, e.Column)
            Dim value2 As Object = gvDEVEvtMngt.GetRowCellValue(e.RowHandle2, e.Column)
            e.Merge = (value1 IsNot Nothing AndAlso value2 IsNot Nothing AndAlso value1.Equals(value2))
            e.Handled = True
        Else
            ' Default behaviour for other columns
            If e.Column.OptionsColumn.AllowMerge <> DevExpress.Utils.DefaultBoolean.False Then
                ' Other mergeable columns need both the same qMasterID and equal values. Two
                ' adjacent rows with the same price but different masters stay separate.
                Dim qMasterID1 As Object = gvDEVEvtMngt.GetRowCellValue(e.RowHandle1, "qMasterID")
                Dim qMasterID2 As Object = gvDEVEvtMngt.GetRowCellValue(e.RowHandle2, "qMasterID")

                Dim value1 As Object = gvDEVEvtMngt.GetRowCellValue(e.RowHandle1, e.Column)
                Dim value2 As Object = gvDEVEvtMngt.GetRowCellValue(e.RowHandle2, e.Column)

                e.Merge = (qMasterID1 IsNot Nothing AndAlso qMasterID2 IsNot Nothing AndAlso qMasterID1.Equals(qMasterID2)) AndAlso
                          (value1 IsNot Nothing AndAlso value2 IsNot Nothing AndAlso value1.Equals(value2))
                e.Handled = True
            Else
                ' Columns with AllowMerge set to False never merge. Handled stops the grid's own
                ' comparison.
                e.Merge = False
                e.Handled = True
            End If
        End If
    End Sub
#End Region

End Class
