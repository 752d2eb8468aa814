' Loads creation and redemption summaries for a value-date range from a remote service into an
' editable grid. The user can edit or delete rows there, then upload the table back through the
' service or export it to a new Excel workbook. The universe, process group and stock code filters
' feed ListData. Changing the universe or the group clears the stock code, whose lookup list is
' filtered by both. The DT field is shared: ListData replaces it, and the send and export handlers
' read it back from the grid so they act on the edited rows. Export runs AddNewSheet, which writes
' formatted headers through WriteHeader, GetCharCol and GetFormatString, then writes all rows at
' once from the array built by ConvertDTToArray.
Imports DevExpress.XtraSplashScreen
Imports Microsoft.Office.Interop
Imports System.Reflection
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Spreadsheet
Imports FendarenServiceRef

Public Class UcUTFIntegrationProcess

    ''' <summary>
    ''' Holds the rows currently bound to the grid; each listing replaces it with a new table from
    ''' the service.
    ''' </summary>
    Dim DT As New RS_RadarUTF.DsProUTFFo.pGetCrCnSumbyValueDateDataTable
    ''' <summary>
    ''' Created once with the control and reused by every export, so each export adds another
    ''' workbook to the same Excel instance.
    ''' </summary>
    Dim wbExcel As New Excel.Application
    ''' <summary>
    ''' LIKE pattern for the universe filter, where "%%" matches every universe.
    ''' </summary>
    Dim sUTFUniverse As String
    ''' <summary>
    ''' These initialisers run before the constructor body, so the business date and both settings
    ''' are fetched once per control and compared against the exact text "True".
    ''' </summary>
    Dim dtBizDate As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)
    Dim sCrCNWSettleDate As String = FendarenServices.UtilityService.GetDesc("S_Value", "_Setting", "S_Name", "CrCntoOPWSettleDate", "")
    Dim sPerfFeeEqual As String = FendarenServices.UtilityService.GetDesc("S_Value", "_Setting", "S_Name", "PerfFeeEqualisation", "")

    Public Sub New()
        InitializeComponent()
        ' Both lookup combos share these handlers, and LoadCmb tells them apart by control name.
        AddHandler cmbStockCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbStockCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbUTFProcessGrp.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbUTFProcessGrp.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

        Init()

        'for now to show / hide settle date column
        If sCrCNWSettleDate <> "True" Then gccSettleDate.Visible = False

        'for now to show / hide Contingent and equalizing columns
        If sPerfFeeEqual <> "True" Then
            gccContRedeemAmt.Visible = False
            gccContRedeemUnit.Visible = False
            gccEqualCreditAmt.Visible = False
            gccEqualCreditUnit.Visible = False
            ' This column is made visible only when equalisation is off; otherwise it keeps its
            ' designer setting.
            gccPerfFeePayableAmt.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Resets the filters to the business date, any universe and no group, and empties the grid and
    ''' the warnings. If the index changes, setting SelectedIndex raises SelectedIndexChanged, which
    ''' also reloads the stock codes.
    ''' </summary>
    Private Sub Init()
        dtpStartDate.EditValue = dtBizDate
        dtpEndDate.EditValue = dtBizDate
        sUTFUniverse = "%%"
        CmbUTFUniverse.SelectedIndex = 0

        gcOP.DataSource = Nothing
        DT.Clear()
        mmWarning.Text = ""
        CmbUTFProcessGrp.SetMyValue("")
        ' Clears validation marks so a reset form shows no stale errors.
        dvpCRCN.RemoveControlError(CmbUTFProcessGrp)
        dvpCRCN.RemoveControlError(CmbUTFUniverse)
    End Sub

    Private Sub ListData()
        ' Queries only when every rule on the validation provider passes.
        If dvpCRCN.Validate Then
            gcOP.DataSource = Nothing
            DT.Clear()

            ' An empty stock code or "ALL" becomes "%%", so all stock codes in the range are
            ' returned.
            DT = FendarenServices.RadarUTFService.GetCrCnSummaryByValueDate(dtpStartDate.EditValue, dtpEndDate.EditValue, sUTFUniverse, IIf(cmbStockCode.EditValue = "" Or cmbStockCode.EditValue = "ALL", "%%", cmbStockCode.EditValue), CmbUTFProcessGrp.EditValue)
            'Make the amount and unit columns editable
            DT.Columns("UnitsCreated").ReadOnly = False
            DT.Columns("UnitsReinvest").ReadOnly = False
            DT.Columns("UnitsRedeem").ReadOnly = False
            DT.Columns("UnitsBonus").ReadOnly = False
            DT.Columns("DollarCreated").ReadOnly = False
            DT.Columns("DollarReinvest").ReadOnly = False
            DT.Columns("DollarRedeem").ReadOnly = False
            DT.Columns("DollarBonus").ReadOnly = False
            DT.Columns("FlagUnitBonus").ReadOnly = False
            DT.Columns("EqualCreditUnit").ReadOnly = False
            DT.Columns("ContRedeemUnit").ReadOnly = False
            DT.Columns("EqualCreditAmt").ReadOnly = False
            DT.Columns("ContRedeemAmt").ReadOnly = False
            DT.Columns("PerfFeePayableAmt").ReadOnly = False

            ' Bound only after the columns are writable, so grid edits can be stored in the rows.
            gcOP.DataSource = DT
            gvOP.BestFitColumns()

            ' An empty result is still bound, leaving an empty grid, before the message.
            If DT.Rows.Count = 0 Then
                MessageBox.Show("No Creation/Redemption found!", "No Record", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            End If
        End If
    End Sub

    Private Sub btnGenerate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnList.Click
        Try
            ListData()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSend.Click
        Try
            ' Read back from the grid so edits and deleted rows are included. AcceptChanges then
            ' commits the edits, drops deleted rows and resets every row state to Unchanged before
            ' upload.
            DT = gcOP.DataSource
            DT.AcceptChanges()
            Dim sErrMsg As String = ""
            Dim sErrMsgDisplay As String = ""
            mmWarning.Text = ""

            ' On success, any text left in sErrMsg is shown as warnings.
            If FendarenServices.RadarUTFService.UploadCRCNToOP(DT, sErrMsg) Then
                If sErrMsg <> "" Then
                    ' For example, "A;B" becomes "A", a blank line, "B" and a blank line in the
                    ' warning memo.
                    Dim arErrMsg As String() = sErrMsg.Split(New Char() {";"c})

                    For Each element In arErrMsg
                        sErrMsgDisplay = sErrMsgDisplay & element.ToString & vbCrLf & vbCrLf
                    Next
                End If

                mmWarning.Text = sErrMsgDisplay
                MessageBox.Show("Data Uploaded to OnePortfolio!", "Upload Successful!", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Else
                MessageBox.Show("Process Aborted!", "Upload Failed!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub gvOP_KeyDown(sender As Object, e As KeyEventArgs) Handles gvOP.KeyDown
        Try
            ' Deleting the focused row also deletes its underlying DataRow, so a later send or
            ' export leaves it out.
            If e.KeyCode = Keys.Delete Then
                If MessageBox.Show("Delete row?", "Confirmation", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                    Dim view As DevExpress.XtraGrid.Views.Grid.GridView = DirectCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
                    view.DeleteRow(view.FocusedRowHandle)
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub CmbUTFUniverse_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbUTFUniverse.SelectedIndexChanged
        Try
            ' Index 0 means any universe. Indexes 1 and 2 use the combo's value as the pattern and
            ' clear the stock code, because the stock list depends on the universe.
            Select Case CmbUTFUniverse.SelectedIndex
                Case 0
                    sUTFUniverse = "%%"
                Case 1, 2
                    sUTFUniverse = CmbUTFUniverse.EditValue
                    cmbStockCode.SetMyValue("")
            End Select
            LoadCmb(cmbStockCode)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Picks the lookup source by control name. v_sKey carries typed text for a search. Stock codes
    ''' are filtered by the universe pattern and the current process group, and both values are
    ''' escaped before they go inside quotes.
    ''' </summary>
    Private Sub LoadCmb(ByVal v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_sKey As String = "")
        Try
            Select Case v_ObjCmb.Name
                Case "cmbStockCode"
                    QuickCMBLoad("UTFSECURITYSDF", v_ObjCmb, v_sKey, " UTFUniverse Like '" & QuoteLiteral(sUTFUniverse) & "' AND qUTFProcessGrpID = '" & QuoteLiteral(CmbUTFProcessGrp.EditValue) & "'", Nothing, Nothing, Nothing, 0, 0)
                Case "CmbUTFProcessGrp"
                    QuickCMBLoad("UTFPROCESSGROUP", v_ObjCmb, v_sKey, "", Nothing, Nothing, Nothing, 0, 0)
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Doubles single quotes so the value fits in a quoted filter literal, e.g. A'B becomes A''B.
    ''' Convert.ToString turns Nothing into an empty string.
    ''' </summary>
    Private Function QuoteLiteral(ByVal v_Value As Object) As String
        Return Convert.ToString(v_Value).Replace("'", "''")
    End Function

    Private Sub CmbControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' The ellipsis button loads the list on demand and then opens it. The redo button
            ' clears the stock code, whichever combo sent it.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                LoadCmb(sender)

                sender.ShowPopup()
            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Redo Then
                cmbStockCode.SetMyValue("")
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub CmbControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' Text that is not in the list reloads the lookup with that text as the key and
            ' reopens the popup.
            If sender.Text IsNot Nothing Then
                LoadCmb(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub CmbUTFProcessGrp_EditValueChanged(sender As Object, e As EventArgs) Handles CmbUTFProcessGrp.EditValueChanged
        Try
            ' The stock code is cleared because its list is filtered by process group.
            If sender.Text IsNot Nothing Then
                cmbStockCode.SetMyValue("")
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub btnGenExcel_Click(sender As Object, e As EventArgs) Handles btnGenExcel.Click
        Try
            ' DefaultView.ToTable copies only the rows the view shows, so removing columns here
            ' leaves the bound table untouched.
            DT = gcOP.DataSource
            Dim dtTemp As New DataTable
            dtTemp = DT.DefaultView.ToTable

            dtTemp.Columns.Remove("qStockCode")
            dtTemp.Columns.Remove("Description")
            dtTemp.Columns.Remove("PerfFeePayableAmt")

            ' Mirrors the grid, which hides these columns under the same setting.
            If sPerfFeeEqual <> "True" Then
                dtTemp.Columns.Remove("EqualCreditAmt")
                dtTemp.Columns.Remove("EqualCreditUnit")
                dtTemp.Columns.Remove("ContRedeemAmt")
                dtTemp.Columns.Remove("ContRedeemUnit")
            End If

            With wbExcel
                ' A new workbook starts with one sheet. Because AddNewSheet is called with True,
                ' it adds a second sheet, which becomes active, and names it.
                .SheetsInNewWorkbook = 1
                .Workbooks.Add(Missing.Value)

                AddNewSheet(wbExcel, dtTemp, True, "UnitPricingInput", 1)

                .Caption = "OnePortfolio Unit Pricing Input"
                ' Excel is shown only after the data is written. UserControl hands the window to
                ' the user.
                .Visible = True
                .WindowState = Excel.XlWindowState.xlMaximized
                .UserControl = True

            End With

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

#Region "export problem"
    'Export
    Public Sub AddNewSheet(ByVal Excel As Microsoft.Office.Interop.Excel.Application, ByVal v_Dt As DataTable,
                          ByVal v_bAddNewSheet As Boolean, ByVal v_sSheetName As String, ByVal v_iHeaderRow As Integer)

        ' Sheets.Add makes the new sheet active, so the naming and writing below target it.
        If v_bAddNewSheet = True Then
            Excel.Sheets.Add()
        End If

        Excel.ActiveSheet.Name = v_sSheetName

        ' Write the headers in the table to the header row in worksheet
        WriteHeader(Excel.ActiveSheet(), v_Dt, v_iHeaderRow)

        'WRITE CONTENTS
        Dim oCells As Microsoft.Office.Interop.Excel.Range = Excel.Range("A" & CStr(v_iHeaderRow + 1))
        ' Data starts one row below the header. For example, with header row 1, 10 rows and 5
        ' columns the range becomes A2:E11, and the 2-D array fills it in one assignment.
        If v_Dt.Rows.Count <> 0 Then
            oCells = oCells.Resize(v_Dt.Rows.Count, v_Dt.Columns.Count)
        End If
        oCells.Value = ConvertDTToArray(v_Dt)
        Excel.Columns.AutoFit()

    End Sub
    Public Function ConvertDTToArray(ByVal v_DT As DataTable) As Object(,)
        ' Upper bounds of count minus 1 give an array of exactly rows by columns, laid out like
        ' the target range.
        Dim arrayData(v_DT.Rows.Count - 1, v_DT.Columns.Count - 1) As Object
        Dim iRow As Integer
        Dim iCol As Integer

        For iRow = 0 To v_DT.Rows.Count - 1
            For iCol = 0 To v_DT.Columns.Count - 1
                arrayData(iRow, iCol) = v_DT(iRow).Item(iCol)

            Next
        Next
        Return arrayData
    End Function
    Public Sub WriteHeader(ByVal v_Obj As Object, ByVal v_DT As DataTable, Optional ByVal v_iHeaderRow As Integer = 1, Optional ByVal v_iStartCol As Integer = 1)

        Dim iCol As Integer
        Dim sCol As String

        For iCol = 0 To v_DT.Columns.Count - 1
            v_Obj.Cells(v_iHeaderRow, v_iStartCol + iCol).Value = v_DT.Columns(iCol).ColumnName

            sCol = GetCharCol(iCol + 1, v_Obj)
            ' The .NET type name, upper-cased, picks a format for the whole column: DateTime gets
            ' a date format, Decimal and Double get money, and Int16 or Int32 get zero decimals.
            ' Other types keep the sheet default.
            Select Case UCase(v_DT.Columns(iCol).DataType.Name)
                Case "DATETIME"
                    v_Obj.Range(sCol & ":" & sCol).NumberFormat = GetFormatString("DATE")
                Case "DECIMAL", "DOUBLE"
                    v_Obj.Range(sCol & ":" & sCol).NumberFormat = GetFormatString("MONEY")
                Case "FLOAT"
                    v_Obj.Range(sCol & ":" & sCol).NumberFormat = GetFormatString("RATE")
                Case "INTEGER", "INT16", "INT32"
                    v_Obj.Range(sCol & ":" & sCol).NumberFormat = GetFormatString("CUST", 0)
            End Select
        Next
        ' Bolds the entire header row.
        v_Obj.Range(v_iHeaderRow & ":" & v_iHeaderRow).EntireRow.Font.Bold = True
    End Sub
    Public Function GetFormatString(ByVal v_sType As String, Optional ByVal v_iNoDec As Integer = 2) As String

        Dim sResult As String = ""
        Dim sNoDec As String = ""

        Dim curRound As Double = 0.0#
        ' 10 to the power of the decimal count gives the zeros, e.g. 3 gives 1000, whose digits
        ' after the first are "000", so sNoDec is ".000". With 0 decimals curRound is 1 and no
        ' decimal part is added.
        curRound = 10 ^ v_iNoDec

        If curRound > 1 Then
            sNoDec = "." & CInt(curRound).ToString.Substring(1)
        End If

        ' Each format has a positive section, a negative section shown red in parentheses, and a
        ' dash for zero. An unknown type returns an empty string.
        Select Case UCase(v_sType)
            Case "MONEY"
                sResult = "##,###,##0.00############;[Red](##,###,##.00############);-"
            Case "RATE", "FLOAT"
                sResult = "##,###,##0.000000;[Red](##,###,##.000000);-"
            Case "PRICE"
                sResult = "##,###,##0.0000;[Red](##,###,##.0000);-"
            Case "CUST"
                sResult = "##,###,##0" & sNoDec & ";[Red](##,###,##0" & sNoDec & ");-"
            Case "DATE"
                sResult = "dd-MMM-yyyy"
        End Select
        Return sResult
    End Function

    ''' <summary>
    ''' Reads the row-1 cell address, e.g. "$C$1". Splitting on "$" gives "", "C" and "1", and index
    ''' 1 is the column letter.
    ''' </summary>
    Public Function GetCharCol(ByVal v_iCol As Integer, ByVal v_WorkSheet As Object) As String
        Dim sTemp As String = ""
        sTemp = Split(v_WorkSheet.Cells(1, v_iCol).address().ToString, "$")(1)
        Return sTemp
    End Function

#End Region

End Class
