' Drives a deal-entry user control: editing the date fields recomputes the accounting, start, end
' and payment dates; the grid events keep the allocate-unit sign matched to the fix/float side,
' lock editing when validation fails, and add or delete rows from the keyboard; and the
' transaction-mode combo reconfigures the control for open, fixing, close or edit work. The combo
' handler sets the shared flags bCalc, sTrnMode and bNew, which the date and key handlers read, so
' the mode must be chosen before those handlers do anything. Every handler routes exceptions to
' ExceptionPolicy and rethrows only when the policy asks.
Imports FendarenMultilingual
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors.Controls


Partial Public Class UCRPFRADealEntry
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' One handler serves four editors, so it branches on the sender's name. It only recalculates
    ''' when bCalc is set and the mode is "B", which only the OPEN case of the mode combo sets.
    ''' </summary>
    Private Sub dtp_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles dtpDealDate.EditValueChanged, dtpStartPeriod.EditValueChanged, txtEndMonth.EditValueChanged, txtStartMonth.EditValueChanged
        Try

            If bCalc = True Then
                If sTrnMode = "B" Then
                    Dim name = sender.name

                    ' A changed deal date or start month moves the accounting and purchase dates
                    ' to the deal date, then rebuilds the start period and end month. Assigning
                    ' dtpStartPeriod and txtEndMonth raises their EditValueChanged, which
                    ' re-enters this handler through the second branch and recomputes the end and
                    ' pay dates.
                    If name = "dtpDealDate" OrElse name = "txtStartMonth" Then

                        dtpAccDate.EditValue = dtpDealDate.EditValue
                        dtPurchaseDate = dtpDealDate.EditValue
                        If txtStartMonth.Text <> "" Then
                            ' With a start month of 3, the date is the deal date plus 3 months,
                            ' passed to GetWorkDay with offset 0 and the global country code.
                            ' Non-numeric text makes CInt throw, which lands in the catch block.
                            Dim dtDate As Date = DateAdd(DateInterval.Month, CInt(txtStartMonth.Text), dtpDealDate.EditValue)
                            dtpStartPeriod.EditValue = FendarenServiceRef.FendarenServices.UtilityService.GetWorkDay(dtDate, 0, sGlobalCountryCode)
                            ' With a start month of 3 and txtMonth of 6, the end month becomes 9.
                            txtEndMonth.Text = CType(txtStartMonth.Text, Integer) + CType(txtMonth.Text, Integer)
                        End If
                    ElseIf name = "dtpStartPeriod" OrElse name = "txtEndMonth" Then

                        If txtEndMonth.Text <> "" Then
                            ' This offset is added to the deal date, like the start month. With an
                            ' end month of 9, the end date is the deal date plus 9 months.
                            Dim dtDate As Date = DateAdd(DateInterval.Month, CInt(txtEndMonth.Text), dtpDealDate.EditValue)
                            dtpEndPeriod.EditValue = FendarenServiceRef.FendarenServices.UtilityService.GetWorkDay(dtDate, 0, sGlobalCountryCode)
                            ' The pay date always follows the start period, which is why the OPEN
                            ' mode keeps dtpPayDate disabled.
                            dtpPayDate.EditValue = dtpStartPeriod.EditValue
                        End If

                    End If
                End If
            End If

        Catch ex As Exception
            ' HandleException returns True when the named policy wants the exception rethrown;
            ' otherwise it is swallowed here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' After a UnitFaceValue edit, the focused row's allocate unit is forced to the sign of the
    ''' side: FIX turns 500 into -500, and any other value of sFixFloat turns -200 into 200, with 0
    ''' left as 0.
    ''' </summary>
    Private Sub gvFRAOpen_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles gvFRA.CellValueChanged
        Dim dblAllocateUnit As Double
        Try
            If e.Column.FieldName = "UnitFaceValue" Then
                dblAllocateUnit = CType(gvFRA.GetFocusedRowCellValue(gccAllocateUnit), Double)
                If sFixFloat = "FIX" Then
                    If dblAllocateUnit > 0 Then
                        gvFRA.SetFocusedRowCellValue(gccAllocateUnit, -Math.Abs(dblAllocateUnit))
                    End If
                Else
                    If dblAllocateUnit <= 0 Then
                        gvFRA.SetFocusedRowCellValue(gccAllocateUnit, Math.Abs(dblAllocateUnit))
                    End If
                End If
            End If
            ' Runs for every column change, not only UnitFaceValue, and the columns are refitted
            ' afterwards.
            ViewCellValue(gvFRA, e)
            gvFRA.BestFitColumns()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Each click revalidates the grid's error provider; a failure shows the mandatory-field
    ''' message and turns editing off for the view until a later click passes validation.
    ''' </summary>
    Private Sub gcFRAView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gvFRA.Click
        Try
            If dvpFRA.Validate = False Then
                MessageBox.Show(MYLanguage.Str_MissingInformation, MYLanguage.Str_EmptyMandatoryField, MessageBoxButtons.OK, MessageBoxIcon.Stop)
                sender.OptionsBehavior.Editable = False
                Exit Sub
            Else
                sender.OptionsBehavior.Editable = True
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub gvFRAOpen_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gvFRA.KeyDown
        Dim iIndex As Integer
        Try
            ' Delete removes only the focused row, and only while bNew is set, which happens in
            ' OPEN mode.
            If e.KeyCode = Keys.Delete And bNew = True Then
                iIndex = gvFRA.FocusedRowHandle
                DeleteGridRow(iIndex)
                e.Handled = True
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub gvFRAOpen_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gvFRA.KeyUp
        Dim iIndex As Integer
        Try
            ' Index of the last row, or -1 when the grid is empty.
            iIndex = gvFRA.RowCount - 1

            ' Insert adds a row only in new mode, when the last row's UnitFaceValue is non-zero or
            ' the grid is empty, so a blank trailing row blocks another.
            If e.KeyCode = Keys.Insert And (bNew = True) Then
                If (Not gvFRA.GetRowCellValue(iIndex, "UnitFaceValue") = 0 Or iIndex < 0) Then
                    AddNewGridRow()
                    e.Handled = True
                End If
            End If
            ' Enter applies the same last-row test but ignores bNew, so it can add rows in every
            ' mode.
            If e.KeyCode = Keys.Enter Then
                If (Not gvFRA.GetRowCellValue(iIndex, "UnitFaceValue") = 0 Or iIndex < 0) Then
                    AddNewGridRow()
                    e.Handled = True
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Opening the fund-code editor drops its lookup list at once; the cast assumes that column's
    ''' editor is a LookUpEdit.
    ''' </summary>
    Private Sub gvFRAOpen_ShownEditor(ByVal sender As Object, ByVal e As System.EventArgs) Handles gvFRA.ShownEditor
        Dim view As GridView
        Try
            view = CType(sender, GridView)
            If view.FocusedColumn Is gccFundCode Then
                Dim editor As DevExpress.XtraEditors.LookUpEdit = CType(view.ActiveEditor, DevExpress.XtraEditors.LookUpEdit)
                editor.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Each branch calls Initialize and then sets the mode flags, codes, button and column
    ''' visibility and captions. Text matching no case changes nothing.
    ''' </summary>
    Private Sub CmbTranMode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbTranMode.SelectedIndexChanged
        Dim sTranFX As String
        Try
            sTranFX = CmbTranMode.Text.ToUpper
            Select Case sTranFX

                ' OPEN is the only mode that sets bNew and sTrnMode "B", enabling row
                ' insert/delete and the date recalculation. It also hides the fixing controls and
                ' unlocks the fund, allocate-unit and fixed-rate columns.
                Case "OPEN"
                    gcFRA.DataSource = Nothing

                    Initialize()

                    sTrnMode = "B"
                    sTrnCode = "IO"
                    bEditTrn = False
                    bNew = True
                    ControlEnable(objAll, True)

                    LblInformation.Text = MYLanguage.Str_FRAOpenAgreement
                    btnListTrn.Visible = False
                    btnReverse.Visible = False
                    btnListHolding.Visible = False
                    CtrlVisibility(objFixing, False)
                    ControlEnable(New Object() {dtpPayDate}, False)
                    gccFundCode.OptionsColumn.AllowEdit = True
                    gccAllocateUnit.OptionsColumn.AllowEdit = True
                    gccFixedRate.OptionsColumn.AllowEdit = True
                    dtpPayDate.Enabled = False
                    gccAllocateUnit.Caption = MYLanguage.Col_AllocateUnit
                    LblTtlFaceValue.Text = MYLanguage.Lbl_TotalFaceValue
                    bCalc = True
                    gccVetoErr.Visible = True

                ' FIXING disables the general controls, shows the fixing set and the holding-list
                ' button, and relabels the allocate-unit column as holding.
                Case "FIXING"
                    Initialize()

                    LblInformation.Text = MYLanguage.Str_FRAFixingAgreement
                    sTrnMode = "F"
                    sTrnCode = "II"
                    bEditTrn = False

                    bNew = False
                    gcFRA.DataSource = Nothing
                    ControlEnable(objAll, False)
                    CtrlVisibility(objFixing, True)

                    btnListTrn.Visible = False
                    btnReverse.Visible = False
                    btnListHolding.Visible = True

                    gccAllocateUnit.Caption = MYLanguage.Btn_Holding
                    LblTtlFaceValue.Text = MYLanguage.Col_TotalHolding
                    bCalc = True
                    gccVetoErr.Visible = False

                ' CLOSE matches FIXING except that the fixing controls stay hidden and the
                ' standard captions return.
                Case "CLOSE"
                    Initialize()

                    LblInformation.Text = MYLanguage.Str_FRACloseAgreement
                    sTrnMode = "S"
                    sTrnCode = "IC"
                    bEditTrn = False

                    bNew = False
                    gcFRA.DataSource = Nothing
                    ControlEnable(objAll, False)
                    CtrlVisibility(objFixing, False)

                    btnListTrn.Visible = False
                    btnReverse.Visible = False
                    btnListHolding.Visible = True

                    gccAllocateUnit.Caption = MYLanguage.Col_AllocateUnit
                    LblTtlFaceValue.Text = MYLanguage.Lbl_TotalFaceValue
                    bCalc = True
                    gccVetoErr.Visible = False

                ' EDIT clears both codes, sets bEditTrn and shows the transaction-list and reverse
                ' buttons. It leaves the veto-error column's visibility as the previous mode set
                ' it.
                Case "EDIT"
                    Initialize()

                    sTrnMode = ""
                    sTrnCode = ""
                    bEditTrn = True

                    bNew = False
                    gcFRA.DataSource = Nothing

                    LblInformation.Text = MYLanguage.Str_FRAEditAgreement
                    ControlEnable(objAll, False)

                    btnListTrn.Visible = True
                    btnReverse.Visible = True
                    btnListHolding.Visible = False

                    gccAllocateUnit.Caption = MYLanguage.Col_AllocateUnit
                    LblTtlFaceValue.Text = MYLanguage.Lbl_TotalFaceValue
                    bCalc = True
            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub


End Class
