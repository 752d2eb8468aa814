' Handles the unit pricing screen's Generate NAV Price, Close Fund and row drill-down actions.
' Pricing modes 4 to 7 read grouped selections from gvMultiClass, and every other mode reads the
' checked rows of BandedGridView1. The selected fund codes, valuation dates and, when closing,
' grid row handles are joined into delimited strings and passed to
' UnitPricingService.ProcessUnitPricing or ProcessingService.CloseUnitPricing. Results go to the
' message list through UpdListMesg or into the success and fail memo boxes. On normal completion
' FillGrid reloads the grid for the pricing date, while early exits and exceptions skip that
' reload.
Option Explicit On
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors

Imports System.Windows.Forms
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports FendarenServiceRef


Partial Public Class UcRUPProcUnitPricing

    Inherits DevExpress.XtraEditors.XtraUserControl


    ''' <summary>
    ''' Generate handler. In multi-class modes it makes one ProcessUnitPricing call per selected
    ''' group row, passing True as the multi-class argument. In other modes it makes a single call
    ''' for all checked rows, passing False. flg is passed as the last argument and becomes True
    ''' only when the user confirms starting a new record dated with the pricing date.
    ''' </summary>
    Private Sub BtnGenerate_Click(sender As Object, e As EventArgs) Handles BtnGenerate.Click
        Try

            Dim flg As Boolean
            flg = False
            Dim j As Integer

            Dim SFundCode As String
            Dim SbyMultiClass As String

            SFundCode = ""
            SbyMultiClass = ""

            Dim ErrCode As String
            Dim ErrMessage As String
            Dim ErrMsg As String
            Dim ErrFundCode As String
            ErrCode = ""
            ErrMessage = ""
            ErrMsg = ""
            ErrFundCode = ""

            Dim SValDate As String
            Dim i As Integer
            SValDate = ""

            MemoEditFail.Text = ""
            MemoEditSuccess.Text = ""
            MemoEditGeneral.Text = ""

            ShowWaitForm(True)
            SetWaitFormText("Unit Pricing - Generate NAV Price", "Generating NAV Price.")

            ' Indices 4, 5, 6 and 7 take their selection from gvMultiClass group rows, and all
            ' other indices take it from BandedGridView1 check boxes.
            Select Case cboPricingMode.SelectedIndex
                Case 4, 5, 6, 7 ' by multi-class 1 NAV

                    ' BypassClass is the UPMultiClassType value that the second pass below
                    ' matches. It is 1 for modes 4 and 5 and 4 for modes 6 and 7.
                    Dim BypassClass As Integer
                    If cboPricingMode.SelectedIndex = 4 Or cboPricingMode.SelectedIndex = 5 Then
                        BypassClass = 1
                    Else
                        BypassClass = 4
                    End If

                    If cboPricingMode.SelectedIndex = 4 Or cboPricingMode.SelectedIndex = 5 Then
                        ' Sorting by UPMultiClassType makes the child rows of each group come back
                        ' from GetChildRowHandle in ascending class-type order.
                        gvMultiClass.Columns("UPMultiClassType").SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
                    End If

                    Dim GridRow As Integer
                    Dim GroupCount As Integer = 0
                    Dim selectedRows() As Integer = gvMultiClass.GetSelectedRows()

                    ' Only selected group rows are processed, and selected data rows are ignored.
                    ' The fund and date strings are reset for each row, so each service call
                    ' covers exactly one group.
                    For S As Integer = 0 To selectedRows.Count - 1
                        SFundCode = ""
                        SValDate = ""

                        If gvMultiClass.IsGroupRow(selectedRows(S)) Then
                            GroupCount = GroupCount + 1

                            If cboPricingMode.SelectedIndex = 4 Or cboPricingMode.SelectedIndex = 5 Then

                                ' First pass, modes 4 and 5 only, collects every child of the
                                ' group. Each child after the first adds "," plus its date, or a
                                ' bare "," when the date is null, so date positions stay aligned
                                ' with fund codes. Example: children A (D1), B (null), C (D3) give
                                ' "A,B,C" and "D1,,D3".
                                For j = 0 To gvMultiClass.GetChildRowCount(selectedRows(S)) - 1

                                    Dim childHandle As Integer = gvMultiClass.GetChildRowHandle(selectedRows(S), j)
                                    GridRow = childHandle

                                    If Trim(SFundCode) = "" Then

                                        SFundCode = gvMultiClass.GetRowCellValue(GridRow, "qFundCode").ToString()
                                    Else
                                        SFundCode = SFundCode + "," + gvMultiClass.GetRowCellValue(GridRow, "qFundCode").ToString()
                                    End If

                                    If SFundCode.IndexOf(",") < 0 Then

                                        If Not IsDBNull(gvMultiClass.GetRowCellValue(GridRow, "qValDate")) Then
                                            SValDate = Format(gvMultiClass.GetRowCellValue(GridRow, "qValDate"), "d-MMM-yyyy")
                                        End If

                                    Else

                                        If Not IsDBNull(gvMultiClass.GetRowCellValue(GridRow, "qValDate")) Then
                                            SValDate = SValDate + "," + Format(gvMultiClass.GetRowCellValue(GridRow, "qValDate"), "d-MMM-yyyy")
                                        Else
                                            SValDate = SValDate + ","
                                        End If


                                    End If

                                Next
                            End If


                            ' The second pass runs when the first pass found at least one date, or
                            ' always in modes 6 and 7, and it appends only children whose class
                            ' type equals BypassClass. In modes 4 and 5 such a child, already
                            ' added by the first pass, is therefore appended again at the end. In
                            ' modes 6 and 7 it is the only kind collected.
                            If SValDate.Replace(",", "") <> "" Or cboPricingMode.SelectedIndex = 6 Or cboPricingMode.SelectedIndex = 7 Then
                                For j = 0 To gvMultiClass.GetChildRowCount(selectedRows(S)) - 1

                                    Dim childHandle As Integer = gvMultiClass.GetChildRowHandle(selectedRows(S), j)
                                    GridRow = childHandle

                                    If gvMultiClass.GetRowCellValue(GridRow, "UPMultiClassType").ToString() = BypassClass Then

                                        If Trim(SFundCode) = "" Then

                                            SFundCode = gvMultiClass.GetRowCellValue(GridRow, "qFundCode").ToString()
                                        Else
                                            SFundCode = SFundCode + "," + gvMultiClass.GetRowCellValue(GridRow, "qFundCode").ToString()
                                        End If

                                        If SFundCode.IndexOf(",") < 0 Then

                                            If Not IsDBNull(gvMultiClass.GetRowCellValue(GridRow, "qValDate")) Then
                                                SValDate = Format(gvMultiClass.GetRowCellValue(GridRow, "qValDate"), "d-MMM-yyyy")
                                            End If

                                        Else

                                            If Not IsDBNull(gvMultiClass.GetRowCellValue(GridRow, "qValDate")) Then
                                                SValDate = SValDate + "," + Format(gvMultiClass.GetRowCellValue(GridRow, "qValDate"), "d-MMM-yyyy")
                                            Else
                                                SValDate = SValDate + ","
                                            End If


                                        End If

                                    End If
                                Next
                            End If

                            ' When no date was collected, confirming rebuilds SValDate as the
                            ' pricing date repeated once per child row of the group. flg is never
                            ' reset, so it stays True for later groups. Declining exits the whole
                            ' handler, and groups already sent to the service stay processed.
                            If SValDate.Replace(",", "") = "" Then
                                If MsgBox("Are You sure Start New Unit Trust Record for " + SFundCode + " ?", vbYesNo + vbQuestion, "New Unit Trust Fund") = vbYes Then
                                    flg = True
                                    SValDate = ""
                                    For j = 0 To gvMultiClass.GetChildRowCount(selectedRows(S)) - 1

                                        Dim childHandle As Integer = gvMultiClass.GetChildRowHandle(selectedRows(S), j)
                                        GridRow = childHandle

                                        If Trim(SValDate) = "" Then
                                            SValDate = DateEditPricingDate.DateTime.ToString("d-MMM-yyyy")
                                        Else
                                            SValDate = SValDate + "," + DateEditPricingDate.DateTime.ToString("d-MMM-yyyy")
                                        End If
                                    Next

                                Else
                                    ShowWaitForm(False)
                                    Exit Sub
                                End If
                            End If


                            ' A False return posts the error to the message list and exits, which
                            ' skips the remaining groups and the grid reload. After a True return,
                            ' whatever ErrCode and ErrMessage hold is appended to the running
                            ' totals, which are reported after the loop.
                            If Not FendarenServiceRef.FendarenServices.UnitPricingService.ProcessUnitPricing(SFundCode, SValDate, ErrCode, ErrMessage, True, flg) Then
                                Dim Msg As String
                                Msg = String.Format("Error - Fail to Generate Unit Pricing : ") + ErrCode + "-" + ErrMessage
                                UpdListMesg(Msg)

                                ShowWaitForm(False)
                                Exit Sub
                            Else
                                ErrFundCode = ErrFundCode + ErrCode
                                ErrMsg = ErrMsg + ErrMessage
                            End If

                        End If
                    Next

                    ' This check runs after the loop, so when no group row was selected no service
                    ' call has been made yet.
                    If GroupCount = 0 Then
                        MsgBox("No Fund Selected", vbInformation, "Please select Fund")
                        ShowWaitForm(False)
                        Exit Sub
                    End If

                    UpdListMesg(ErrFundCode)
                    UpdListMesg(ErrMsg)

                    ShowWaitForm(False)

                    ' Any accumulated message text, even from calls that returned True, is
                    ' reported as an error.
                    If Trim(ErrMsg) <> "" Then
                        MsgBox("Error Message Detected, check Message List For Details", vbCritical, "Unit Pricing Error")


                    Else
                        MsgBox("Unit Pricing Generated", vbInformation, "Unit Pricing")
                    End If

                Case Else
                    ' MainUnitFund is a one-column table of the checked fund codes, used below to
                    ' check umbrella completeness.
                    Dim MainUnitFund As New System.Data.DataTable
                    MainUnitFund.Columns.Add("Value")


                    For i = 0 To BandedGridView1.RowCount - 1

                        ' The chkSelect cell value is used directly as the Boolean condition. Only
                        ' the first checked row guards its date against null, and later rows
                        ' always append "," plus their formatted date.
                        If BandedGridView1.GetRowCellValue(i, "chkSelect") Then
                            If Trim(SFundCode) = "" Then
                                SFundCode = BandedGridView1.GetRowCellValue(i, "qFundCode").ToString()
                                If Not IsDBNull(BandedGridView1.GetRowCellValue(i, "qValDate")) Then
                                    SValDate = Format(BandedGridView1.GetRowCellValue(i, "qValDate"), "d-MMM-yyyy")
                                End If

                            Else
                                SFundCode = SFundCode + "," + BandedGridView1.GetRowCellValue(i, "qFundCode").ToString()
                                SValDate = SValDate + "," + Format(BandedGridView1.GetRowCellValue(i, "qValDate"), "d-MMM-yyyy")
                            End If
                            MainUnitFund.Rows.Add(BandedGridView1.GetRowCellValue(i, "qFundCode").ToString())
                        End If
                    Next

                    If MainUnitFund.Rows.Count = 0 Then
                        MsgBox("No Fund Selected", vbInformation, "Please select Fund")
                        ShowWaitForm(False)
                        Exit Sub
                    End If

                    ' Unlike the multi-class branch, confirming here sets SValDate to a single
                    ' pricing date no matter how many fund codes are listed.
                    If SValDate.Replace(",", "") = "" Then

                        If MsgBox("Are You sure Start New Unit Trust Record for " + SFundCode + " ?", vbYesNo + vbQuestion, "New Unit Trust Fund") = vbYes Then

                            SValDate = DateEditPricingDate.DateTime.ToString("d-MMM-yyyy")

                            flg = True
                        Else
                            ShowWaitForm(False)
                            Exit Sub
                        End If
                    End If


                    Dim uFund As New RS_AssetClassPricingService.DsProGenAc.aaAAAACFundSdfDataTable

                    For i = 0 To MainUnitFund.Rows.Count - 1

                        ' For each selected code, GetUFundbyFundPoolID returns the unit trust
                        ' funds under it. Every returned uFundCode must also be selected, or the
                        ' handler stops before pricing. Example: selecting U1 and F1 when U1
                        ' returns F1 and F2 fails on F2.
                        uFund = FendarenServices.AssetClassPricingService.GetUFundbyFundPoolID(CStr(MainUnitFund(i).Item("Value")))

                        If uFund.Rows.Count > 0 Then

                            Dim AllFundExist As Boolean

                            For j = 0 To uFund.Rows.Count - 1
                                AllFundExist = False
                                For ii As Integer = 0 To MainUnitFund.Rows.Count - 1
                                    If MainUnitFund(ii).Item("Value") = uFund(j).uFundCode Then
                                        AllFundExist = True
                                        Exit For
                                    End If
                                Next

                                If AllFundExist = False Then
                                    MsgBox("Please select all Unit Trust Fund under the Umbrella Fund " & MainUnitFund(i).Item("Value"), vbCritical, "Umbrella Fund Selection Error")
                                    ShowWaitForm(False)
                                    Exit Sub
                                End If

                            Next

                        End If

                    Next


                    ' A single call covers all selected funds, with multi-class False. On success
                    ' ErrCode and ErrMessage are posted, and a non-blank ErrMessage triggers the
                    ' error box. On failure only the combined message is posted, and execution
                    ' still falls through to the grid reload.
                    If FendarenServiceRef.FendarenServices.UnitPricingService.ProcessUnitPricing(SFundCode, SValDate, ErrCode, ErrMessage, False, flg) Then
                        UpdListMesg(ErrCode)
                        UpdListMesg(ErrMessage)
                        ShowWaitForm(False)
                        If Trim(ErrMessage) <> "" Then
                            MsgBox("Error Message Detected, check Message List For Details", vbCritical, "Unit Pricing Error")


                        Else
                            MsgBox("Unit Pricing Generated", vbInformation, "Unit Pricing")
                        End If

                    Else
                        Dim Msg As String
                        Msg = String.Format("Error - Fail to Generate Unit Pricing : ") + ErrCode + "-" + ErrMessage
                        UpdListMesg(Msg)
                    End If

            End Select
            ' Both branches reach here after normal completion, so the grid reloads for the
            ' pricing date and shows the newly generated prices.
            ShowWaitForm(False)
            FillGrid(DateEditPricingDate.DateTime)

        Catch ex As Exception

            ' Any exception hides the wait form and shows only its message, and the grid is not
            ' reloaded.
            ShowWaitForm(False)
            MessageBox.Show(ex.Message, MYLanguage.Hdr_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Opens the pricing record form for the focused row of View, except when the focused column is
    ''' chkSelected. A null qValDate means there is no generated record to show, so the form is not
    ''' opened.
    ''' </summary>
    Private Sub GridMain_DoubleClick(sender As Object, e As EventArgs) Handles GridMain.DoubleClick
        If View.FocusedColumn.Name = "chkSelected" Then
            Exit Sub
        End If
        If IsDBNull(View.GetFocusedRowCellValue("qValDate")) = True Then
            MsgBox("No Record to Display, either the fund is not generated or is not due for Unit Pricing", vbInformation, "No Record to Display")
            Exit Sub
        End If

        ' This check comes after the qValDate null check, so a row with a null date never reaches
        ' it.
        If View.GetFocusedRowCellValue("qFundCode") Is Nothing Then
            MsgBox("No fund selected", vbInformation, "No Record to Display")
            Exit Sub
        End If


        Dim Fund As String
        Dim WDate As Date
        Dim LastWDate As Date
        Dim wRet As Decimal = 0

        Fund = CType(View.GetFocusedRowCellValue("qFundCode"), String)
        WDate = CType(View.GetFocusedRowCellValue("qValDate"), Date)
        ' When LastValDate is null, LastWDate keeps the default Date value, and that value is
        ' passed to the form.
        If Not IsDBNull(View.GetFocusedRowCellValue("LastValDate")) Then
            LastWDate = CType(View.GetFocusedRowCellValue("LastValDate"), Date)
        End If

        ' The return passed to the form comes from PriceChgInPerc in multi-class modes and from
        ' SecReturn in all others.
        Select Case cboPricingMode.SelectedIndex()
            Case 4, 5, 6, 7
                wRet = CType(View.GetFocusedRowCellValue("PriceChgInPerc"), Decimal)
            Case Else
                wRet = CType(View.GetFocusedRowCellValue("SecReturn"), Decimal)
        End Select

        ' The form is shown modally, so this handler waits until it closes.
        Dim Fm As New FormUnitPricingRec(Fund, WDate.Date, LastWDate.Date, wRet)
        Fm.ShowDialog()

    End Sub

    ''' <summary>
    ''' Close handler. In multi-class modes the codes, dates and row handles of each selected
    ''' group's children are joined with ",", and the groups are joined with "|". Example: two
    ''' groups give "A,B|C,D". Either branch makes one CloseUnitPricing call and splits the result
    ''' text in SDividendOK into success and fail messages.
    ''' </summary>
    Private Sub BtnCloseFund_Click(sender As Object, e As EventArgs) Handles BtnCloseFund.Click

        Dim I As Integer
        Dim SFundCode As String = ""
        Dim SValDate As String = ""
        Dim SDivFundCode As String = ""
        Dim SDivValDate As String = ""
        Dim SDivGridRow As String = ""
        Dim SDividendOK As String = ""
        Dim SMultiClassRow As String = ""

        Try
            Select Case cboPricingMode.SelectedIndex
                Case 4, 5, 6, 7

                    ' Clearing the sort and then sorting descending by UPMultiClassType fixes the
                    ' child order. The row handles recorded in SMultiClassRow reflect this order.
                    gvMultiClass.ClearSorting()
                    gvMultiClass.Columns("UPMultiClassType").SortOrder = DevExpress.Data.ColumnSortOrder.Descending

                    Dim selectedRows() As Integer
                    selectedRows = gvMultiClass.GetSelectedRows()
                    Dim s As Integer
                    Dim GridRow As Integer

                    For s = 0 To selectedRows.Count - 1

                        If gvMultiClass.IsGroupRow(selectedRows(s)) Then

                            ' These strings are reset for each group, but SDivFundCode,
                            ' SDivValDate and SDivGridRow keep accumulating across groups.
                            SFundCode = ""
                            SMultiClassRow = ""
                            SValDate = ""

                            For I = 0 To gvMultiClass.GetChildRowCount(selectedRows(s)) - 1


                                GridRow = gvMultiClass.GetChildRowHandle(selectedRows(s), I)

                                If Trim(SFundCode) = "" Then
                                    SFundCode = gvMultiClass.GetRowCellValue(GridRow, "qFundCode").ToString()
                                    SValDate = Format(gvMultiClass.GetRowCellValue(GridRow, "qValDate"), "d-MMM-yyyy")
                                    SMultiClassRow = GridRow.ToString()

                                Else
                                    SFundCode = SFundCode + "," + gvMultiClass.GetRowCellValue(GridRow, "qFundCode").ToString()
                                    SValDate = SValDate + "," + Format(gvMultiClass.GetRowCellValue(GridRow, "qValDate"), "d-MMM-yyyy")
                                    SMultiClassRow = SMultiClassRow + "," + GridRow.ToString()
                                End If

                            Next

                            ' The first group sets the combined strings directly. Later groups add
                            ' a "|" separator, so the group count equals the number of
                            ' "|"-separated parts.
                            If Trim(SDivFundCode) = "" Then
                                SDivFundCode = SFundCode
                                SDivValDate = SValDate
                                SDivGridRow = SMultiClassRow
                            Else
                                SDivFundCode = SDivFundCode + "|" + SFundCode
                                SDivValDate = SDivValDate + "|" + SValDate
                                SDivGridRow = SDivGridRow + "|" + SMultiClassRow
                            End If
                        End If
                    Next


                    ' SFundCode is filled only inside group rows, so it stays empty when no group
                    ' row was selected. The handler then exits before the wait form is shown.
                    If String.IsNullOrWhiteSpace(SFundCode) Then
                        System.Windows.Forms.MessageBox.Show(
                "Please select at least one fund before closing.",
                "No Selection",
                System.Windows.Forms.MessageBoxButtons.OK,
                System.Windows.Forms.MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If

                    ShowWaitForm(True)
                    SetWaitFormText("Unit Pricing - Close Fund", "Closing Funds.")

                    ' The multi-class flag here is True, and the pricing date is passed separately
                    ' from the per-fund dates. The code that follows reads SDividendOK as a
                    ' comma-separated list of result messages.
                    FendarenServices.ProcessingService.CloseUnitPricing(SDivValDate, SDivFundCode, True, SDivGridRow, CDate(DateEditPricingDate.DateTime), True, SDividendOK)

                    ShowWaitForm(False)

                    ' Each message containing "Fund Closed" goes to the success memo and every
                    ' other message goes to the fail memo. New lines are prefixed with the current
                    ' time and placed above earlier text. A message that itself contains a comma
                    ' is split into separate lines.
                    If Not Len(SDividendOK) = 0 Then

                        Dim messages() As String = SDividendOK.Split(","c)

                        For m As Integer = 0 To messages.Length - 1
                            If messages(m).Contains("Fund Closed") Then
                                MemoEditSuccess.ForeColor = Color.Blue
                                MemoEditSuccess.Text = CStr(Date.Now()) + ":" + messages(m) + vbCrLf + MemoEditSuccess.Text
                            Else
                                MemoEditFail.ForeColor = Color.Blue
                                MemoEditFail.Text = CStr(Date.Now()) + ":" + messages(m) + vbCrLf + MemoEditFail.Text
                            End If
                        Next m
                    End If

                Case Else

                    For I = 0 To BandedGridView1.RowCount - 1

                        If BandedGridView1.GetRowCellValue(I, "chkSelect") Then

                            If Trim(SFundCode) = "" Then
                                SFundCode = BandedGridView1.GetRowCellValue(I, "qFundCode").ToString()
                                SValDate = Format(BandedGridView1.GetRowCellValue(I, "qValDate"), "d-MMM-yyyy")
                                SMultiClassRow = I.ToString()
                            Else
                                SFundCode = SFundCode + "," + BandedGridView1.GetRowCellValue(I, "qFundCode").ToString()
                                SValDate = SValDate + "," + Format(BandedGridView1.GetRowCellValue(I, "qValDate"), "d-MMM-yyyy")
                                SMultiClassRow = SMultiClassRow + "," + I.ToString()
                            End If


                        End If
                    Next


                    If String.IsNullOrWhiteSpace(SFundCode) Then
                        System.Windows.Forms.MessageBox.Show(
                "Please select at least one fund before closing.",
                "No Selection",
                System.Windows.Forms.MessageBoxButtons.OK,
                System.Windows.Forms.MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If

                    ShowWaitForm(True)
                    SetWaitFormText("Unit Pricing - Close Fund", "Closing Funds.")

                    ' Called with one comma list for all checked funds and the multi-class flag
                    ' False, and otherwise the same as the grouped call.
                    FendarenServices.ProcessingService.CloseUnitPricing(SValDate, SFundCode, True, SMultiClassRow, CDate(DateEditPricingDate.DateTime), False, SDividendOK)
                    ShowWaitForm(False)

                    If Not Len(SDividendOK) = 0 Then
                        Dim messages() As String = SDividendOK.Split(","c)

                        For m As Integer = 0 To messages.Length - 1
                            If messages(m).Contains("Fund Closed") Then
                                MemoEditSuccess.ForeColor = Color.Blue
                                MemoEditSuccess.Text = CStr(Date.Now()) + ":" + messages(m) + vbCrLf + MemoEditSuccess.Text
                            Else
                                MemoEditFail.ForeColor = Color.Blue
                                MemoEditFail.Text = CStr(Date.Now()) + ":" + messages(m) + vbCrLf + MemoEditFail.Text
                            End If
                        Next m
                    End If


            End Select
            ' "Process Done" appears after either branch, even when some funds ended in the fail
            ' memo, and the grid is then reloaded.
            System.Windows.Forms.MessageBox.Show(
    "Process Done.",
    MYLanguage.Str_Done,
    System.Windows.Forms.MessageBoxButtons.OK,
    System.Windows.Forms.MessageBoxIcon.Information)
            FillGrid(CDate(DateEditPricingDate.DateTime))

        Catch ex As Exception
            ShowWaitForm(False)
            ' Messages containing "UNABLE TO GET", in any letter case, are shown directly. All
            ' other exceptions go to ExceptionPolicy under "PresentationPolicy" and are rethrown
            ' when it returns True.
            If ex.Message.ToUpper.Contains("UNABLE TO GET") Then
                MessageBox.Show(ex.Message, MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                    Throw
                End If
            End If

        End Try


    End Sub
    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs)
        Try
            ' Starts a new Excel instance and leaves it visible for the user; nothing here closes
            ' it or releases the COM object. The workbook must sit in a FendarenExcel folder under
            ' the application startup path.
            Dim xloBook As New Microsoft.Office.Interop.Excel.Application
            xloBook.Workbooks.Open(Application.StartupPath + "\FendarenExcel\Unit Price CheckNewTB.xlsx")
            xloBook.Visible = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Sub


    ''' <summary>
    ''' Shows the UPSeniorManager value from UnitPricingService in a message box. Exceptions are
    ''' routed through the PresentationPolicy handler.
    ''' </summary>
    Private Sub SimpleButton1_Click_2(sender As Object, e As EventArgs)
        Try

            MsgBox(FendarenServiceRef.FendarenServices.UnitPricingService.UPSeniorManager)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
