' Runs a GST and service-charge payment screen with two areas. The main tab lists per-fund GST and
' service amounts for a month and payment type, lets users adjust amounts and remarks, and saves
' them as payment rows. The sub-list tab searches saved records and edits, uploads or cancels them
' through UpdateTable. The handlers share the DTMain and DT tables, the bNew/bEdit/bSearch flags
' and the business date dtBoBizDate. Every handler passes its exceptions to ExceptionPolicy, which
' decides whether to rethrow.
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports FendarenServiceRef.RS_RadarPortFolio
Imports FendarenServiceRef.RS_RadarPortFolio.DsProGenBo
Partial Public Class UcRPGSTServicePayment
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "common use code"

    ''' <summary>
    ''' Matches the control's name case-insensitively against known combo names and fills the combo
    ''' from a lookup key through QuickCMBLoad. Unknown names are ignored. v_sKey is passed through
    ''' unchanged, and the last argument is 1 only for the two payment-type combos and the
    ''' record-type combo.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing)
        Try
            Dim vCMBName As String = v_ObjCmb.name
            ' v_ObjCmb is late-bound. When the control's own Name is empty, the name is read from
            ' its Properties instead.
            If Len(vCMBName) = 0 Then vCMBName = v_ObjCmb.properties.name
            Select Case UCase(vCMBName)
                Case "CMBSUBLISTFUND", "CMBFUND"
                    QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBMAINPMTTYPE"
                    QuickCMBLoad("PMTTYPESDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 1)
                Case "CMBCURR"
                    QuickCMBLoad("CURRENCYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBPMTTYPE"
                    QuickCMBLoad("PMTTYPESDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 1)
                Case "CMBPMTRECTYPE"
                    QuickCMBLoad("PMTRECTYPESDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 1)
                Case "CMBTAXCODE"
                    QuickCMBLoad("GSTTAXCODESDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBCP"
                    QuickCMBLoad("COUNTERPARTYSDF_FULL", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

            End Select
        Catch ex As Exception
            ' HandleException returns True when the policy asks for a rethrow, and the bare Throw
            ' keeps the original stack trace.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    Private Sub cmbControl_ButtonPressed(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' A Close-kind button reloads the full list with no key and opens it. A Right-kind
            ' button clears the value to an empty string.
            If e.Button.Kind = ButtonPredefines.Close Then
                LoadCMB(sender)
                sender.ShowPopup()
            ElseIf e.Button.Kind = ButtonPredefines.Right Then
                sender.editvalue = ""
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Fires when typed text is not in the list. The combo is reloaded using that text as the key
    ''' and reopened. Empty text compares equal to Nothing in VB, so it skips the reload.
    ''' </summary>
    Private Sub cmbControl_ProcessNewValue(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.Text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Hides the first tab page, then resets the main tab, the sub-list state and the sub-list
    ''' controls, in that order.
    ''' </summary>
    Private Sub UcRPGSTServicePayment_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        XtraTabPage1.PageVisible = False
        MainInitialize()
        Initialize()
        ListInitialize()
    End Sub

    Public Sub Initialize()
        Try
            ' Puts the screen back into new-entry mode with the first status selected.
            ' SetControlbyStatus must run after the index is set so the controls match it.
            bNew = True : bEdit = False : bSearch = False
            RemoveMainControlError()
            RgrpSubStatus.SelectedIndex = 0
            SetControlbyStatus(RgrpSubStatus.SelectedIndex)

            chkAllSelect.Checked = False
            CheckPendingRec()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Public Sub ListInitialize()
        Try
            ' The fund combo is only cleared here. It is filled on demand through its button or
            ' typed text.
            cmbSubListFund.EditValue = ""

            ' Both ends of the search range start at the business date, so the first search covers
            ' a single day.
            dtSubDate.DateTime = dtBoBizDate
            dtSubEndDate.DateTime = dtBoBizDate

            ' Unbinds the list grid before the other combos are reloaded without a key.
            GCGstPmtTrn.DataSource = Nothing
            LoadCMB(cmbCurr)
            LoadCMB(cmbPmtType)
            LoadCMB(cmbPmtRecType)
            LoadCMB(cmbTaxCode)
            LoadCMB(cmbCP)

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Public Sub MainInitialize()
        Try
            dtMainMonth.EditValue = dtBoBizDate
            cmbMainPmtType.EditValue = Nothing

            GCMainTabGST.DataSource = Nothing
            ' An index of -1 leaves no status chosen, so btnMainSave refuses to save until the
            ' user picks option 0 or 1.
            rgMainStatus.SelectedIndex = -1
            pcDefaultRemark.Enabled = False
            txtDefaultRemark.EditValue = ""
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Shifts the date by v_iM months, then subtracts its day number, which lands on the last day
    ''' of the month before the shifted date. Example: 15 Mar with v_iM = 1 gives 15 Apr, minus 15
    ''' days gives 31 Mar. With v_iM = 0, 15 Mar gives the end of February.
    ''' </summary>
    Private Function GetLastDayOfMonth(ByVal v_dtDate As DateTime, ByVal v_iM As Int32) As DateTime
        Dim dTmpDate As DateTime = v_dtDate
        dTmpDate = dTmpDate.AddMonths(v_iM)
        dTmpDate = dTmpDate.AddDays(-1 * dTmpDate.Day)
        GetLastDayOfMonth = dTmpDate
    End Function

    Private Sub btnMainList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMainList.Click
        Try
            If ValidateMainControl() Then
                Dim LongGL As String = ""
                Dim ShortGL As String = ""
                Dim GSTByTBDate As Double = 0
                Dim ServByTBDate As Double = 0
                ' The GST and service GL codes for the chosen payment type come from the
                ' payment-type table keyed by qPaymentType. They filter the trial-balance query
                ' below.
                LongGL = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("GSTGLCode", "BoAAAGSTPmtTypeSdf", "qPaymentType", cmbMainPmtType.EditValue, "")
                ShortGL = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("ServGLCode", "BoAAAGSTPmtTypeSdf", "qPaymentType", cmbMainPmtType.EditValue, "")

                ' Empties the table currently held, which may still be bound to the grid, before
                ' the variable is replaced by the service result.
                DTMain.Rows.Clear()
                DTMain = FendarenServiceRef.FendarenServices.RadarPortFolioService.GetGSTAmtNServAmtbyTBDateNShortGL(dtMainMonth.EditValue, LongGL, ShortGL)

                ' These working columns are added to the returned table. Add throws if the service
                ' already returns a column with any of these names.
                DTMain.Columns.Add(New DataColumn("Remark", GetType(String)))
                DTMain.Columns.Add(New DataColumn("UploadStatus", GetType(String)))
                DTMain.Columns.Add(New DataColumn("ID", GetType(String)))

                DTMain.Columns.Add(New DataColumn("ActualGST", GetType(Double)))
                DTMain.Columns.Add(New DataColumn("ActualServ", GetType(Double)))
                DTMain.Columns.Add(New DataColumn("GST", GetType(Double)))
                DTMain.Columns.Add(New DataColumn("Serv", GetType(Double)))

                ' For each row, the actual amounts start at zero and the trial-balance amounts are
                ' rounded to cents into GST and Serv. Example: 0.125 becomes 0.13 with
                ' AwayFromZero, where default banker's rounding would give 0.12. A DBNull amount
                ' fails the conversion and falls to the Catch.
                For IntA As Int32 = 0 To DTMain.Rows.Count - 1
                    DTMain.Rows(IntA).Item("ActualGST") = 0
                    DTMain.Rows(IntA).Item("ActualServ") = 0

                    ServByTBDate = Math.Round(DTMain.Rows(IntA).Item("ServAmt"), 2, MidpointRounding.AwayFromZero)
                    GSTByTBDate = Math.Round(DTMain.Rows(IntA).Item("GSTAmt"), 2, MidpointRounding.AwayFromZero)

                    DTMain.Rows(IntA).Item("Serv") = ServByTBDate
                    DTMain.Rows(IntA).Item("GST") = GSTByTBDate

                    ' Every row gets a default remark of "Fund " plus the payment type's display
                    ' text, so the remark check on save passes unless the user blanks it.
                    DTMain.Rows(IntA).Item("Remark") = String.Format("Fund {0}", cmbMainPmtType.Text)
                    Dim iPercent As Int32 = Math.Round((IntA / DTMain.Rows.Count) * 100, 2, MidpointRounding.AwayFromZero)
                Next

                ' Binding, best-fit and group expansion happen only when there are rows. The
                ' default-remark panel is enabled only when there is something to apply it to.
                If DTMain.Rows.Count > 0 Then
                    GCMainTabGST.DataSource = DTMain
                    GCMainTabGST.ForceInitialize()
                    GvMainGST.BestFitColumns()
                    GvMainGST.ExpandAllGroups()
                    GvMainGST.FocusedRowHandle = 0
                    pcDefaultRemark.Enabled = True
                Else
                    MsgBox(StrMsgNoData, MsgBoxStyle.Information)
                    pcDefaultRemark.Enabled = False
                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentaionPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnMainSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMainSave.Click
        Try
            ' The chosen status index, 0 or 1, is written to each row's Uploaded column. Any other
            ' index, including the -1 set by MainInitialize, stops the save.
            If GvMainGST.RowCount > 0 Then
                If rgMainStatus.SelectedIndex = 0 Or rgMainStatus.SelectedIndex = 1 Then
                    Dim tmpPmtTypeCode As String = cmbMainPmtType.EditValue
                    ' The tax code is looked up once for the payment type and shared by every row.
                    Dim tmpTaxCode As String = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("TaxCode", "BoAAAGSTPmtTypeSdf", "qPaymentType", cmbMainPmtType.EditValue, "")

                    ' DT is reused between saves and is emptied first. It must already carry every
                    ' column assigned below.
                    DT.Rows.Clear()
                    For IntA As Int32 = 0 To GvMainGST.RowCount - 1
                        With GvMainGST
                            Dim DtR As DataRow = DT.NewRow()
                            DT.TableName = "GST Payment"

                            DtR("qInvNo") = ""
                            DtR("qFundCode") = .GetRowCellValue(IntA, gcMainFund)
                            DtR("DebitGL") = ""
                            DtR("CreditGL") = ""
                            DtR("SettCurr") = .GetRowCellValue(IntA, gcCurrCode)

                            ' An edited amount is used only when it is neither null nor zero.
                            ' Otherwise the rounded trial-balance amount is kept. Example: an edit
                            ' of 0 keeps the gcGST value, and an edit of 10.125 is saved as 10.13.
                            If IsDBNull(.GetRowCellValue(IntA, gcMainGSTAmtEdit)) Then
                                DtR("GSTAmt") = .GetRowCellValue(IntA, gcGST)
                            ElseIf .GetRowCellValue(IntA, gcMainGSTAmtEdit) = 0 Then
                                DtR("GSTAmt") = .GetRowCellValue(IntA, gcGST)
                            Else
                                DtR("GSTAmt") = Math.Round(.GetRowCellValue(IntA, gcMainGSTAmtEdit), 2, MidpointRounding.AwayFromZero)
                            End If

                            ' Applies the same rule as the GST amount, using the service columns.
                            If IsDBNull(.GetRowCellValue(IntA, gcMainServAmtEdit)) Then
                                DtR("ServAmt") = .GetRowCellValue(IntA, gcServ)
                            ElseIf .GetRowCellValue(IntA, gcMainServAmtEdit) = 0 Then
                                DtR("ServAmt") = .GetRowCellValue(IntA, gcServ)
                            Else
                                DtR("ServAmt") = Math.Round(.GetRowCellValue(IntA, gcMainServAmtEdit), 2, MidpointRounding.AwayFromZero)
                            End If

                            DtR("Uploaded") = rgMainStatus.SelectedIndex
                            DtR("PmtTypeCode") = tmpPmtTypeCode
                            DtR("PmtRecType") = "PMT"
                            DtR("TaxCode") = tmpTaxCode

                            DtR("PayDate") = dtMainMonth.EditValue
                            ' A null or whitespace-only remark aborts the whole save before
                            ' SaveGSTPmt. Rows already added stay in DT until the next save clears
                            ' them.
                            If IsDBNull(.GetRowCellValue(IntA, gcMainRemark)) Then
                                MsgBox("Column Remarks not allow to be empty.")
                                Exit Sub
                            ElseIf Trim(.GetRowCellValue(IntA, gcMainRemark)) = "" Then
                                MsgBox("Column Remarks not allow to be empty.")
                                Exit Sub
                            Else
                                DtR("Remarks") = .GetRowCellValue(IntA, gcMainRemark)
                            End If

                            DtR("OriginalInv") = ""
                            DT.Rows.Add(DtR)

                        End With
                    Next
                    ' Sends all rows in one call. The grids are refreshed and the main tab reset
                    ' only after the call returns without an exception.
                    FendarenServiceRef.FendarenServices.ProcessingService.SaveGSTPmt(DT, True, 0, "A")
                    UpdateGSTGrid()
                    MainInitialize()
                Else
                    MsgBox(MYLanguage.Str_SelectStatusPendingUpload, MsgBoxStyle.Exclamation, MYLanguage.Str_StatusNtValid)
                End If


            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Opens the tax-invoice report in a new maximised, non-modal window.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Try
            Dim Content As New UCRRReportPreview
            With Content
                Try
                    .SetRptID = "CrTaxInvoice"
                    .SetParameter(, , False)
                Catch exp As Exception
                    ' The report parameter step signals a user cancel with an exception whose
                    ' message is "CANCEL". That case ends quietly, and anything else goes to the
                    ' outer handler.
                    If exp.Message = "CANCEL" Then
                        Exit Sub
                    Else
                        Throw exp
                    End If
                End Try
                .Dock = DockStyle.Fill
                .Visible = True

            End With
            Dim frm As Form = New Form()
            With frm
                .Controls.Add(Content)
                .WindowState = FormWindowState.Maximized
                .Show()
            End With
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' After confirmation, removes the selected rows from the main grid and its bound table only.
    ''' Nothing is sent to the service until Save.
    ''' </summary>
    Private Sub RepositoryItemButtonEdit1_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles RepositoryItemButtonEdit1.ButtonClick
        Try
            If MessageBox.Show(MYLanguage.Str_ConfirmCancelrec, MYLanguage.Stt_Cancel, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                GvMainGST.DeleteSelectedRows()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Writes the default remark into the Remark field of each visible row, going through row
    ''' handles 0 to RowCount - 1. It overwrites any remark the user typed.
    ''' </summary>
    Private Sub btnDefaultRmk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDefaultRmk.Click
        Try
            If GvMainGST.RowCount > 0 Then
                For IntA As Int32 = 0 To GvMainGST.RowCount - 1
                    With GvMainGST
                        GvMainGST.SetRowCellValue(IntA, "Remark", txtDefaultRemark.EditValue)
                    End With
                Next
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Resets the sub-list status and flags before clearing its filters and grid.
    ''' </summary>
    Private Sub btnListClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubClear.Click
        Try
            Initialize()
            ListInitialize()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' bSearch is True only while ListGSTTrn runs, and the select-all box is cleared so a stale
    ''' selection does not carry over to the new results.
    ''' </summary>
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubSearch.Click
        Try
            chkAllSelect.Checked = False
            bSearch = True
            ListGSTTrn()
            bSearch = False
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


#Region "Payment receive CrDr Entry"
    ''' <summary>
    ''' Opens the entry form modally and disposes it once it closes. The list is not refreshed here.
    ''' </summary>
    Private Sub btnNewEntry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewEntry.Click
        Try
            Dim myGSTCrDrform As New FormGSTNewEntryCrDr
            myGSTCrDrform.ShowDialog()
            myGSTCrDrform.Dispose()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Edit, upload and cancel all go through UpdateTable, with (True, 0), (False, 1) and (False,
    ''' -1) respectively, and each then clears the select-all box.
    ''' </summary>
    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        Try
            bEdit = True
            UpdateTable(bEdit, 0)
            chkAllSelect.Checked = False
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' bEdit is reset to False so a later upload is not treated as an edit.
    ''' </summary>
    Private Sub btnUpload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpload.Click
        Try
            bEdit = False
            Dim v_index As Integer = 1
            UpdateTable(bEdit, v_index)
            chkAllSelect.Checked = False
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Passes index -1 with bEdit False to UpdateTable.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Try
            bEdit = False
            Dim v_index As Integer = -1
            UpdateTable(bEdit, v_index)
            chkAllSelect.Checked = False
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

End Class
