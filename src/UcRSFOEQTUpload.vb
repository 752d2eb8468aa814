' Imports equity orders from an Excel workbook into a DevExpress grid and saves them as order
' transactions through the Fendaren services. The import button opens a file dialog. RunProcess
' then starts Excel through COM and checks for Sheet1, GetMaxRecord works out the last row from
' column A, and ImportProcess copies rows from row 5 on into a new DataTable that replaces the
' grid's source. The Excel application object is kept in a field, so the caller and each error
' handler can close it and then kill its process. Saving reads the grid's table back, validates
' it, and writes one order row per positive quantity inside a transaction scope.
Imports System.IO
Imports System.Transactions
Imports DevExpress.Utils
Imports Microsoft.Office.Interop
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_RadarStock
Imports FendarenServiceRef.RS_SDFEquity
Imports FendarenServiceRef.RS_LimitEngine

Public Class UcRSFOEQTUpload

    ''' <summary>
    ''' Bound to the grid at construction. btnSave_Click reassigns it to whatever table the grid
    ''' then shows, which after an import is the table built by ImportProcess rather than this one.
    ''' </summary>
    Private DT As New DataTable
    ''' <summary>
    ''' Set only by RunProcess and left assigned afterwards, so btnImport_Click, GetMaxRecord and
    ''' the error handlers all reach the same Excel instance through it.
    ''' </summary>
    Dim xlApp As Microsoft.Office.Interop.Excel.Application

    ''' <summary>
    ''' Win32 call that returns a window's thread id and writes the id of the process owning that
    ''' window into lpdwProcessId. The cleanup code passes it Excel's main window handle to find the
    ''' process to kill.
    ''' </summary>
    Public Declare Function GetWindowThreadProcessId Lib "user32.dll" (ByVal hWnd As IntPtr, ByRef lpdwProcessId As Integer) As Integer

    ''' <summary>
    ''' Sets grid column captions and button texts from the MYLanguage strings; the Tran Type
    ''' caption is the one fixed literal.
    ''' </summary>
    Private Sub ApplyUIText()
        Try
            GvColPCM.Caption = MYLanguage.Col_PCM
            GvColManager.Caption = MYLanguage.Col_Manager
            GvColTranType.Caption = "Tran Type"
            GvColCPCode.Caption = MYLanguage.Col_CounterPartyCode
            GvColTranPrice.Caption = MYLanguage.Col_TranPrice
            GvColFundCode.Caption = MYLanguage.Col_FundCode
            GvColStockCode.Caption = MYLanguage.Col_StockCode

            GvColTradeDate.Caption = MYLanguage.Col_TradeDate
            GvColSettDate.Caption = MYLanguage.Col_SettleDate

            GvColFundName.Caption = MYLanguage.Col_FundName
            GvColFundValue.Caption = MYLanguage.Col_FundValue
            GvColFundCurrency.Caption = MYLanguage.Col_CurrencyCode
            GvColERate.Caption = MYLanguage.Col_ExchangeRate

            GvColCurrentHolding.Caption = MYLanguage.Col_CurrentHolding
            GvColCurrentPerc.Caption = MYLanguage.Col_CurrentPerc
            GvColTargetPerc.Caption = MYLanguage.Col_TargetPerc
            GvColVeto.Caption = MYLanguage.Col_Veto
            GvColRulesMax.Caption = MYLanguage.Col_RuleMax
            GvColRulesMax.ToolTip = "Double Click To View Details"

            GvColQuantity.Caption = MYLanguage.Col_Quantity
            GvColRemark.Caption = MYLanguage.Col_Remarks
            GvCol1stVolBroker.Caption = MYLanguage.Col_1stVolBroker
            GvCol1stVolPerc.Caption = MYLanguage.Col_1stVolBrokerPerc
            GvCol2ndVolBroker.Caption = MYLanguage.Col_2ndVolBroker
            GvCol2ndVolPerc.Caption = MYLanguage.Col_2ndVolBrokerPerc

            btnSave.Text = MYLanguage.Btn_SaveOrder
            btnClear.Text = MYLanguage.Btn_Clear
            btnImport.Text = MYLanguage.Btn_Import

            btnSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_SaveOrder)
            btnImport.SuperTip = GetSuperTips(MYLanguage.Stt_Import, MYLanguage.Stc_Import)
            btnClear.SuperTip = GetSuperTips(MYLanguage.Stt_Clear, MYLanguage.Stc_Clear)

        Catch ex As Exception
            ' HandleException returns True when the presentation policy wants the exception
            ' rethrown; otherwise the error is swallowed and the method simply ends.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' The order matters: captions are applied first, then the empty field table is bound so the
    ''' grid has a source before any import, and then each lookup editor is filled so the cells
    ''' mapped in CustomRowCellEdit show choices.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Call ApplyUIText()

        GridStockMain.DataSource = DT

        LoadCMB(cmbFundCode)
        LoadCMB(cmbManagerCode)
        LoadCMB(cmbTranCode)
        LoadCMB(cmbStockCode)
        LoadCMB(cmbCPCode)

    End Sub

    ''' <summary>
    ''' Fills one lookup editor, choosing the query from the control's upper-cased name. An empty
    ''' Name falls back to the late-bound properties.name, and a name matching no case leaves the
    ''' editor unchanged. v_sKey passes straight to the lookup call.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing)

        Try
            Dim sName As String

            sName = v_ObjCmb.name
            If Len(sName) = 0 Then
                sName = v_ObjCmb.properties.name
            End If

            Select Case UCase(sName)
                Case "CMBFUNDCODE"
                    ' The fund list is limited to funds returned for the current user by
                    ' fn_GetFundListByUser. Single quotes in the user id are doubled so the id
                    ' stays one SQL string literal.
                    QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, " qFundCode IN (SELECT qFundCode " & _
                                                " FROM dbo.fn_GetFundListByUser('" & Replace(SecurityManager.CurrentUser.U_ID, "'", "''") & "') AS Fund)", Nothing, Nothing, Nothing, 0, 0)

                Case "CMBMANAGERCODE"
                    QuickCMBLoad("MANAGERSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBSTOCKCODE"
                    QuickCMBLoad("STOCKSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBCPCODE"
                    QuickCMBLoad("COUNTERPARTYSDF_FULL", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                ' Transaction codes come from a direct lookup limited to SS and SP. The local DT
                ' shadows the class field, so the grid's table is not touched here.
                Case "CMBTRANCODE"
                    Dim DT As DataTable
                    DT = FendarenServices.UtilityService.GetLookUpData("qTrnCode", "aaAAATransactionSDF", v_sKey, " qtrncode in ('SS','SP') ", Nothing, Nothing)
                    SetCMB(v_ObjCmb, DT, "qTrnCode", "Tran Type", "100", 0, 0)

            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Swaps in the matching lookup editor for the five code columns; other columns keep their
    ''' default editors.
    ''' </summary>
    Private Sub GridView1_CustomRowCellEdit(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs) Handles _
        GridView.CustomRowCellEdit
        If e.Column.FieldName = "qFundCode" Then e.RepositoryItem = cmbFundCode
        If e.Column.FieldName = "qManagerCode" Then e.RepositoryItem = cmbManagerCode
        If e.Column.FieldName = "qCPCode" Then e.RepositoryItem = cmbCPCode
        If e.Column.FieldName = "qStockCode" Then e.RepositoryItem = cmbStockCode
        If e.Column.FieldName = "qTrnCode" Then e.RepositoryItem = cmbTranCode
    End Sub

    ''' <summary>
    ''' Runs the whole import. After a file is picked, RunProcess reads the workbook, and then this
    ''' handler closes Excel again and kills its process, found through the main window handle.
    ''' Cancelling the dialog skips both the import and the cleanup.
    ''' </summary>
    Private Sub btnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport.Click

        Try
            Dim dialog_file As New System.Windows.Forms.OpenFileDialog()
            dialog_file.Title = MYLanguage.Hdr_OpenFileDialog
            dialog_file.InitialDirectory = "C:\"

            If dialog_file.ShowDialog = Windows.Forms.DialogResult.OK Then

                Dim fileName As String

                If Not dialog_file.FileName = "" Then

                    fileName = dialog_file.FileName
                    RunProcess(fileName)

                End If

                ' Closing and quitting come first, then garbage collection and waiting for
                ' finalizers, which releases the COM wrappers. The kill that follows ends the
                ' process even if some reference still holds it open.
                xlApp.DisplayAlerts = False
                xlApp.Workbooks.Close()
                xlApp.Quit()        'Close excel
                Dim excelPtr As New IntPtr
                ' The handle of Excel's main window is what GetWindowThreadProcessId needs to
                ' report the owning process id.
                excelPtr = New IntPtr(xlApp.Parent.Hwnd)    'Get excel id
                'Free memory
                System.GC.Collect()
                System.GC.WaitForPendingFinalizers()
                Dim id As Integer
                'Get id of the excel
                GetWindowThreadProcessId(excelPtr, id)
                'Kill the process
                Process.GetProcessById(id).Kill()
            End If

        Catch ex As Exception
            ' On an error the policy wants rethrown, Excel is shut down and killed the same way
            ' before the exception propagates; otherwise nothing is cleaned up here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then

                Dim excelPtr As New IntPtr
                excelPtr = New IntPtr(xlApp.Parent.Hwnd)
                xlApp.DisplayAlerts = False
                xlApp.Workbooks.Close()
                xlApp.Quit()
                System.GC.Collect()
                System.GC.WaitForPendingFinalizers()
                Dim id As Integer
                GetWindowThreadProcessId(excelPtr, id)
                Process.GetProcessById(id).Kill()

                Throw
            End If
        End Try

    End Sub
    ''' <summary>
    ''' Opens the workbook in a new Excel instance and imports Sheet1 if it exists, showing a
    ''' progress form meanwhile. Excel is closed and quit whether or not the sheet was found, but it
    ''' is not killed. Killing is left to btnImport_Click, which finds the process through the xlApp
    ''' field set here.
    ''' </summary>
    Private Sub RunProcess(ByVal v_ExcelFilePath As String)
        Try

            Dim sheetName As String = "Sheet1"

            xlApp = New Microsoft.Office.Interop.Excel.Application
            Dim excelPtr As New IntPtr
            excelPtr = New IntPtr(xlApp.Parent.Hwnd)
            Dim xlWorkBook As Microsoft.Office.Interop.Excel.Workbook
            xlWorkBook = xlApp.Workbooks.Open(v_ExcelFilePath)

            Dim sheetExists As Boolean = False
            ' Only a sheet named Sheet1 is accepted; any other workbook layout ends with the error
            ' message and no rows are imported.
            For Each ws In xlWorkBook.Sheets
                If ws.Name = sheetName Then
                    sheetExists = True
                    Exit For
                End If
            Next
            If sheetExists = False Then
                MessageBox.Show("Sheet name " & sheetName & " not found. Please make sure it is the correct upload file.", MYLanguage.Str_Error, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
            Else

                Dim osheet As Microsoft.Office.Interop.Excel.Worksheet = xlWorkBook.Sheets(sheetName)

                FendarenServices.UtilityService.GetBoBizDate(1, 0)

                Dim recCount As Integer
                ' recCount is the last sheet row to read, not a count of rows; it comes from
                ' GetMaxRecord.
                recCount = GetMaxRecord(xlWorkBook.Sheets(sheetName))
                'Display WaitingScreen
                FormWaiting.Show()
                FormWaiting.UpdateProgressBar("Loading", 0, False)

                ' The product type EQT only becomes the table name of the imported DataTable.
                ImportProcess("EQT", xlWorkBook.Sheets(sheetName), recCount)

                FormWaiting.UpdateProgressBar("Done", 100, False)
            End If
            ' Reached on both branches, so the waiting form is closed even when the sheet was
            ' missing.
            FormWaiting.Close()

            xlApp.DisplayAlerts = False
            xlApp.Workbooks.Close()
            xlApp.Quit()        'Close excel

        Catch ex As Exception
            ' The waiting form is closed first so it does not stay on screen, whether or not the
            ' exception is rethrown.
            FormWaiting.Close()
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then

                Dim excelPtr As New IntPtr
                excelPtr = New IntPtr(xlApp.Parent.Hwnd)    'Get excel id
                xlApp.DisplayAlerts = False
                xlApp.Workbooks.Close()
                xlApp.Quit()        'Close excel
                System.GC.Collect()     'Free memory
                System.GC.WaitForPendingFinalizers()
                Dim id As Integer
                GetWindowThreadProcessId(excelPtr, id)      'Get id of the excel
                Process.GetProcessById(id).Kill()       'Kill the process

                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Copies sheet rows 5 through ov_iMaxRec into a new DataTable, one DataRow per sheet row. It
    ''' then adds the working columns the grid and the save expect, and binds the result to the
    ''' grid. Every row in the range is read, so a blank row inside it becomes a row of empty
    ''' values.
    ''' </summary>
    Private Sub ImportProcess(ByVal v_sProdType As String, ByVal v_ObjSheet As Excel.Worksheet, _
                             Optional ByVal ov_iMaxRec As Integer = 0)
        Try
            Dim ic As Integer

            Dim r As Excel.Range = Nothing
            Dim rng As Excel.Range
            Dim row As DataRow
            Dim sColFromRow As String = ""
            Dim DT_Excel As New DataTable
            Dim uRange As Excel.Range
            Dim object1 As Object

            uRange = v_ObjSheet.UsedRange
            rng = v_ObjSheet.Range("4:4")

            ' Rows 1 to 4 are skipped; data is taken from row 5 on.
            Dim ifromRow As Integer = 5

            '3.0.0.0 revised on 21 Jan 2011 - add qCpCode,ExchgRateSF into getValue
            sColFromRow = "qTrnCode|qFundCode|qStockCode|TradeDate,Date|SettleDate,Date|ValueDate,Date|Quantity,decimal,0|OrderPrice,Double,0|qCPCode|ExchgRateSF,Double,0|qManagerCode"

            ' Cells are copied by position, so the sheet's columns, starting at A, must follow the
            ' order of the columns QuickDTColumn builds from this list.
            DT_Excel = QuickDTColumn(DT_Excel, sColFromRow)

            DT_Excel.TableName = v_sProdType


            ' With ov_iMaxRec at its default of 0, or at any value below 5, the loop does not run
            ' and the table stays empty.
            For j = ifromRow To ov_iMaxRec
                ic = 0
                row = DT_Excel.NewRow
                r = v_ObjSheet.Range(j & ":" & j)
                ' Enumerating a whole-row range walks its cells left to right, and ic counts them.
                ' Reading stops once every column created so far is filled, so with one column per
                ' listed item the cells after the eleventh are ignored.
                For Each object1 In r
                    ic = ic + 1
                    If ic > DT_Excel.Columns.Count Then
                        Exit For
                    Else
                        row(ic - 1) = object1.value
                    End If
                Next
                DT_Excel.Rows.Add(row)
            Next

            ' The working columns are added only after the read loop, because that loop stops at
            ' Columns.Count; adding them earlier would make it copy further sheet cells into them.
            Dim FundValue As New DataColumn("FundValue", GetType(System.Double))
            DT_Excel.Columns.Add(FundValue)

            Dim Broker1 As New DataColumn("Broker1", GetType(System.Double))
            DT_Excel.Columns.Add(Broker1)

            Dim Broker2 As New DataColumn("Broker2", GetType(System.Double))
            DT_Excel.Columns.Add(Broker2)

            Dim Broker3 As New DataColumn("Broker3", GetType(System.Double))
            DT_Excel.Columns.Add(Broker3)

            Dim Broker4 As New DataColumn("Broker4", GetType(System.Double))
            DT_Excel.Columns.Add(Broker4)

            Dim Broker5 As New DataColumn("Broker5", GetType(System.Double))
            DT_Excel.Columns.Add(Broker5)

            Dim TPercent As New DataColumn("TPercent", GetType(System.Double))
            DT_Excel.Columns.Add(TPercent)

            Dim CPercent As New DataColumn("CPercent", GetType(System.Double))
            DT_Excel.Columns.Add(CPercent)

            Dim Veto As New DataColumn("Veto", GetType(System.String))
            DT_Excel.Columns.Add(Veto)

            Dim BuySell As New DataColumn("BuySell", GetType(System.Double))
            DT_Excel.Columns.Add(BuySell)

            Dim RuleMax As New DataColumn("RuleMax", GetType(System.Double))
            DT_Excel.Columns.Add(RuleMax)

            Dim Threshold As New DataColumn("Threshold", GetType(System.Double))
            DT_Excel.Columns.Add(Threshold)

            Dim Vol1Broker As New DataColumn("1stVolBroker", GetType(System.String))
            DT_Excel.Columns.Add(Vol1Broker)

            Dim Vol1Perc As New DataColumn("1stVolPerc", GetType(System.Double))
            DT_Excel.Columns.Add(Vol1Perc)

            Dim Vol2Broker As New DataColumn("2ndVolBroker", GetType(System.String))
            DT_Excel.Columns.Add(Vol2Broker)

            Dim Vol2Perc As New DataColumn("2ndVolPerc", GetType(System.Double))
            DT_Excel.Columns.Add(Vol2Perc)

            Dim CurrentHolding As New DataColumn("CurrentHolding", GetType(System.Double))
            DT_Excel.Columns.Add(CurrentHolding)

            Dim InstructionID As New DataColumn("InstructionID", GetType(System.String))
            DT_Excel.Columns.Add(InstructionID)

            Dim Remark As New DataColumn("Remark", GetType(System.String))
            DT_Excel.Columns.Add(Remark)

            Dim ERate As New DataColumn("ERate", GetType(System.Double))
            DT_Excel.Columns.Add(ERate)

            If DT_Excel.Rows.Count > 0 Then

                ' The save reads Broker1 and RuleMax through CDbl, which throws on an empty value,
                ' so every row needs these zero defaults. The save takes ExchgRateSF from ERate,
                ' which starts as the sheet's ExchgRateSF value, or 0 when that cell is empty.
                For i As Integer = 0 To DT_Excel.Rows.Count - 1 Step 1
                    ' Veto is stored as the text False. InstructionID is stored as N/A, which the
                    ' save copies into qInstructionID.
                    DT_Excel(i).Item("Veto") = "False"
                    DT_Excel(i).Item("TPercent") = 0
                    DT_Excel(i).Item("CPercent") = 0
                    DT_Excel(i).Item("RuleMax") = 0
                    DT_Excel(i).Item("Threshold") = 0
                    DT_Excel(i).Item("BuySell") = 0
                    DT_Excel(i).Item("Broker1") = 0
                    DT_Excel(i).Item("Broker2") = 0
                    DT_Excel(i).Item("Broker3") = 0
                    DT_Excel(i).Item("Broker4") = 0
                    DT_Excel(i).Item("Broker5") = 0
                    DT_Excel(i).Item("CurrentHolding") = 0
                    DT_Excel(i).Item("FundValue") = 0
                    DT_Excel(i).Item("InstructionID") = "N/A"
                    DT_Excel(i).Item("Remark") = ""
                    DT_Excel(i).Item("ERate") = If(IsDBNull(DT_Excel(i).Item("ExchgRateSF")), 0, DT_Excel(i).Item("ExchgRateSF"))


                Next

            End If

            ' Replaces the grid's source with the new table, so rows shown before drop from view.
            ' The DT field still points at the old table until the next save.
            GridStockMain.DataSource = DT_Excel
            ' Clearing any sort keeps the grid in sheet row order.
            GridView.ClearSorting()

        Catch ex As Exception
            ' The policy result is ignored here. Excel is shut down and killed and the exception
            ' is rethrown, so RunProcess's handler sees it next.
            ExceptionPolicy.HandleException(ex, "PresentationPolicy")

            Dim excelPtr As New IntPtr
            excelPtr = New IntPtr(xlApp.Parent.Hwnd)    'Get excel id
            xlApp.DisplayAlerts = False
            xlApp.Workbooks.Close()
            xlApp.Quit()        'Close excel
            System.GC.Collect()     'Free memory
            System.GC.WaitForPendingFinalizers()
            Dim id As Integer
            GetWindowThreadProcessId(excelPtr, id)      'Get id of the excel
            Process.GetProcessById(id).Kill()       'Kill the process

            Throw

        End Try

    End Sub

    ''' <summary>
    ''' Returns the last sheet row to import: the count of non-empty cells in column A plus 3. With
    ''' the header in A4, nothing else above it in column A and 10 unbroken data rows, CountA gives
    ''' 11 and the result is 14, so rows 5 to 14 are read. A gap in column A makes the end row
    ''' earlier, and extra text in rows 1 to 3 makes it later. It uses xlApp.WorksheetFunction, so
    ''' RunProcess must have created xlApp first.
    ''' </summary>
    Private Function GetMaxRecord(Optional ByVal v_ObjSheet As Microsoft.Office.Interop.Excel.Worksheet = Nothing) As Integer
        Try
            GetMaxRecord = xlApp.WorksheetFunction.CountA(v_ObjSheet.Range("A:A")) + 3

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Function

    ''' <summary>
    ''' Asks for confirmation, then empties whatever table the grid is bound to through a late-bound
    ''' Clear call; the columns stay and only the rows go.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        Try
            If MessageBox.Show("Clear data?", "Clear", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                GridStockMain.DataSource.Clear()

                MessageBox.Show(MYLanguage.Str_ScreenCleared, MYLanguage.Hdr_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub RemoveControlError()

    End Sub

    ''' <summary>
    ''' Saves the grid's rows as orders after three checks: at least one row, the validation
    ''' provider passing, and a quantity summary above zero. It always passes an empty breach type
    ''' and False for married deal, GTC and unsatisfied, so SaveOrderMultiFund marks every saved row
    ''' Uploaded A and draws a fresh order id for each.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            ' Takes the currently bound table, which after an import is the one ImportProcess
            ' built.
            DT = GridStockMain.DataSource
            If DT.Rows.Count = 0 Then
                MessageBox.Show(MYLanguage.Str_NotDateSaved, MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Else

                If Not dvpValizai.Validate Then
                    Exit Sub
                Else

                    Dim v_iCrossTrade As Integer = 0
                    Dim v_iCDOrder As Integer = 0
                    Dim v_bMarriedDeal As Boolean = False
                    ' SummaryText is the footer text of the quantity column, converted implicitly
                    ' for the comparison; a total of 0 leads to the zero-quantity message.
                    If GvColQuantity.SummaryText > 0 Then
                        Dim v_bGTC As Boolean = False

                        ' v_bMarriedDeal is set False just above, so this branch always runs.
                        If Not v_bMarriedDeal Then
                            Dim v_bUnsatisfied As Boolean = False
                            If SaveOrderMultiFund(DT, "", False, 0, v_bGTC, v_bUnsatisfied, _
                                            v_iCrossTrade, v_iCDOrder) Then
                                MessageBox.Show(MYLanguage.Str_SuccessfullySaved_Order, MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                                ' The grid is emptied only after a successful save, so a failed
                                ' save leaves the rows in place for another attempt.
                                GridStockMain.DataSource.clear()
                            Else
                                '16aug v2.4.8.3
                                MessageBox.Show(MYLanguage.Str_SavingFailed, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            End If
                        End If
                    Else
                        '16aug v2.4.8.3
                        MessageBox.Show(MYLanguage.Str_0Quantity, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Builds one position transaction row for each grid row with a positive quantity and writes
    ''' them through RadarStockService inside a TransactionScope. It returns True once the scope
    ''' completes. It returns False when the table is empty or when the exception policy swallows an
    ''' error, because the result was set False at the start.
    ''' </summary>
    Private Function SaveOrderMultiFund(ByVal v_DT As DataTable, ByVal v_strBreachType As String, _
                                        ByVal v_bMarriedDeal As Boolean, _
                                        ByVal v_dSpecialRate As Double, ByVal v_bGTC As Boolean, _
                                        ByVal v_bUnsatisfied As Boolean, _
                                        ByVal v_iCrossTrade As Integer, _
                                        ByVal v_iCDOrder As Integer) As Boolean
        Try
            Dim EqtOrderTable As New DsProEqtFo.FoEqtPositionTrnDataTable
            Dim BrokerTable As New RS_SDFEquity.DsSDFEquity._FoEqtFavBrokerPdfDataTable
            Dim EqtBreachTable As New DsProRskMo._FoAAABreachAprTrnDataTable
            Dim EqtBreachDetailTable As New DsProRskMo._FoAAABreachDetailTrnDataTable

            ' RSOrderMethod controls order grouping: Group gives one SOG number shared by every
            ' row of the batch, Individual draws a new one per row, and any other value leaves
            ' OrderGrpID empty.
            Dim strSetting As String = FendarenServices.UtilityService.GetCompanySetting("RSOrderMethod")
            Dim ac_commision As Double

            ' The favourite broker row is read at index 0 below, so the current user needs at
            ' least one such row or the save fails.
            BrokerTable = FendarenServices.SDFEquityService.GetFavBrokerByUserID(SecurityManager.CurrentUser.U_ID)

            Dim drEqtOrder As DsProEqtFo.FoEqtPositionTrnRow

            SaveOrderMultiFund = False

            If v_DT.Rows.Count > 0 Then ' Multi broker level
                ' The loop runs once, so only the Broker1 branch is taken; strBroker names the
                ' grid column compared against RuleMax.
                For ibrk As Integer = 1 To 1
                    Dim OrderGrpID As String = ""
                    If strSetting = "Group" Then
                        OrderGrpID = FendarenServices.UtilityService.GetFendarenRunNo("SOG")
                    End If

                    Dim bGrpBreach As Boolean = False
                    Dim strBroker As String

                    If ibrk = 1 Then
                        ac_commision = BrokerTable(0).Broker1
                        strBroker = "Broker1"
                    ElseIf ibrk = 2 Then
                        ac_commision = BrokerTable(0).Broker2
                        strBroker = "Broker2"
                    ElseIf ibrk = 3 Then
                        ac_commision = BrokerTable(0).Broker3
                        strBroker = "Broker3"
                    ElseIf ibrk = 4 Then
                        ac_commision = BrokerTable(0).Broker4
                        strBroker = "Broker4"
                    ElseIf ibrk = 5 Then
                        ac_commision = BrokerTable(0).Broker5
                        strBroker = "Broker5"
                    Else
                        strBroker = ""
                    End If
                    For i As Integer = 0 To (v_DT.Rows.Count - 1)

                        ' CDbl throws on an empty quantity. Rows with zero or negative quantity
                        ' are skipped and produce no order.
                        If CDbl(v_DT(i)("Quantity")) > 0 Then

                            If strSetting = "Individual" Then
                                OrderGrpID = FendarenServices.UtilityService.GetFendarenRunNo("SOG")
                                bGrpBreach = False
                            End If

                            ' Under Group ordering bGrpBreach is not reset per row, so once one
                            ' row's broker value exceeds RuleMax the flag stays set for the rest
                            ' of the batch; Individual ordering resets it for each row. Imported
                            ' rows hold 0 in both columns, so no breach arises unless they are
                            ' edited.
                            If CDbl(v_DT(i)(strBroker)) > CDbl(v_DT(i)("RuleMax")) Then
                                bGrpBreach = True
                            End If


                            Dim pvsOrderID As String
                            ' When v_bUnsatisfied is set, every row reuses the first row's
                            ' OriOrderID; otherwise each row draws a new SOR run number.
                            If v_bUnsatisfied Then
                                pvsOrderID = v_DT(0)("OriOrderID").ToString
                            Else
                                pvsOrderID = FendarenServices.UtilityService.GetFendarenRunNo("SOR")
                            End If

                            '1.2.0.0 added InstructionID on 29 Nov 2010

                            drEqtOrder = EqtOrderTable.NewFoEqtPositionTrnRow

                            drEqtOrder.qOrderID = pvsOrderID
                            ' Every order row gets its own EQT run number as its stock transaction
                            ' id.
                            drEqtOrder.qStkTrnID = FendarenServices.UtilityService.GetFendarenRunNo("EQT") 'beware!!!!

                            drEqtOrder.OrderGrpID = OrderGrpID

                            drEqtOrder.qInstructionID = v_DT(i)("InstructionID").ToString
                            drEqtOrder.qTrnCode = v_DT(i)("qTrnCode").ToString
                            drEqtOrder.qFundCode = v_DT(i)("qFundCode").ToString
                            drEqtOrder.qStockCode = v_DT(i)("qStockCode").ToString
                            ' Settlement currency is the stock's own currency, looked up per row;
                            ' FXCurrency later copies it.
                            Dim stockCurrency As String = FendarenServices.UtilityService.GetStockCurrency(v_DT(i)("qStockCode").ToString)
                            drEqtOrder.SettCurrency = stockCurrency '2.0.0.0 changed to stock currency
                            drEqtOrder.OrderQty = CType(v_DT(i)("Quantity").ToString, Decimal)
                            ' Market value and cost are the same: absolute quantity times price,
                            ' rounded to 2 decimals with midpoints away from zero. For 2 shares at
                            ' 0.0625 the product is 0.125, which is stored as 0.13.
                            drEqtOrder.OrderMV = Math.Round(CDec(Math.Abs(drEqtOrder.OrderQty) * CDbl(v_DT(i)("OrderPrice").ToString)), 2, MidpointRounding.AwayFromZero)
                            drEqtOrder.OrderCost = Math.Round(CDec(Math.Abs(drEqtOrder.OrderQty) * CDbl(v_DT(i)("OrderPrice").ToString)), 2, MidpointRounding.AwayFromZero)
                            drEqtOrder.OrderPrice = CType(v_DT(i)("OrderPrice").ToString, Decimal)
                            drEqtOrder.WSPrice = 0
                            drEqtOrder.qIssuerCode = "N/A"
                            drEqtOrder.qIssuerGrpCode = "N/A"
                            drEqtOrder.AlloQty = 0
                            drEqtOrder.AlloMv = 0
                            drEqtOrder.AlloCost = 0
                            drEqtOrder.AlloPrice = 0
                            drEqtOrder.WSProfit = 0
                            drEqtOrder.WSSettledValue = 0
                            drEqtOrder.GrossProceed = 0
                            drEqtOrder.NetProceed = 0
                            ' Dates go through ToString and back to Date, so both a real date cell
                            ' and date-like text convert; an empty cell gives an empty string,
                            ' which fails to convert.
                            drEqtOrder.TradeDate = CType(v_DT(i)("TradeDate").ToString, Date)
                            drEqtOrder.SettleDate = CType(v_DT(i)("SettleDate").ToString, Date)
                            drEqtOrder.ValueDate = CType(v_DT(i)("TradeDate").ToString, Date)
                            drEqtOrder.qManagerCode = v_DT(i)("qManagerCode").ToString

                            drEqtOrder.CrossTrade = v_iCrossTrade   '2.2.0.0 changed to value from runauto
                            drEqtOrder.CDOrder = v_iCDOrder

                            If v_bMarriedDeal = True Then
                                drEqtOrder.MarriedDeal = "YES"
                                drEqtOrder.MarriedBroRate = v_dSpecialRate
                            Else
                                drEqtOrder.MarriedDeal = "NO"
                                drEqtOrder.MarriedBroRate = 0
                            End If

                            drEqtOrder.qCPCode = v_DT(i)("qCPCode").ToString
                            drEqtOrder.ExchgRateSF = v_DT(i)("ERate").ToString

                            drEqtOrder.BrokerageFee = 0
                            drEqtOrder.ClearingFee = 0
                            drEqtOrder.StampDuty = 0
                            drEqtOrder.OtherFee = 0
                            drEqtOrder.VAT = 0
                            drEqtOrder.VATF = 0
                            drEqtOrder.SalesTax = 0
                            drEqtOrder.TransactionLevy = 0
                            drEqtOrder.GSTRevCharge = 0

                            ' The custodian code is looked up as the fund's qCpCode in
                            ' aaAAAFundSdf, separate from the counterparty code taken from the
                            ' grid.
                            drEqtOrder.CustodianCode = FendarenServices.UtilityService.GetDesc("qCpCode", "aaAAAFundSdf", "qFundCode", drEqtOrder.qFundCode.ToString, "")  '2.0.0.0 obtain cpcode from fundsdf



                            ' An empty breach type, which btnSave_Click passes, gives A whatever
                            ' the broker check found. Otherwise, during a group breach a row whose
                            ' broker value exceeds RuleMax gets OB and the other rows get XX, and
                            ' without a group breach the row gets A.
                            If v_strBreachType = "" Then
                                drEqtOrder.Uploaded = "A"
                                '------------------end of no breach---------------------

                            ElseIf bGrpBreach = True Then
                                'when group breach only -> set to OB+
                                'each broker -> if exceed break limit -> group breach -> set to OB
                                If CDbl(v_DT(i)(strBroker)) > CDbl(v_DT(i)("RuleMax")) Then
                                    drEqtOrder.Uploaded = "OB"
                                Else
                                    drEqtOrder.Uploaded = "XX"
                                End If
                            Else '///for grp breach/individual breach(safe)
                                drEqtOrder.Uploaded = "A"
                            End If
                            drEqtOrder.OmgeoFlag = "MF" 'added 2.4.1.5, 06 Jul 2016

                            drEqtOrder.Inactive = 0
                            drEqtOrder.ErrDesc = ""
                            drEqtOrder.Remark = v_DT(i)("Remark").ToString

                            drEqtOrder.VWAP = ""

                            ' Only XX rows carry the GROUP_BREACH id; every other status gets N/A.
                            If drEqtOrder.Uploaded = "XX" Then
                                drEqtOrder.qOrderBreachID = "GROUP_BREACH"
                            Else 'bug rt3.009
                                drEqtOrder.qOrderBreachID = "N/A"
                            End If

                            drEqtOrder.qAlloBreachID = "N/A"

                            drEqtOrder.FXCurrency = drEqtOrder.SettCurrency
                            drEqtOrder.FXRate = 1 'rated no provision in manual upload
                            drEqtOrder.FXNetProceed = 0 'rated no provision in upload

                            drEqtOrder.ApprovedDate = CType("01-Jan-1900", Date)    '2.4.8.3 added
                            drEqtOrder.ApprovedBy = "N/A"   '2.4.8.3

                            ' GTC is written only when v_bGTC is False; otherwise the row keeps
                            ' the column's default.
                            If v_bGTC = False Then
                                drEqtOrder.GTC = 0
                            End If

                            drEqtOrder.OrderChannel = "Manual"
                            drEqtOrder.DealerKeyInDate = DateTime.Now
                            drEqtOrder.DealerKeyInBy = SecurityManager.CurrentUser.U_ID
                            drEqtOrder.KeyInDate = DateTime.Now
                            drEqtOrder.KeyInBy = SecurityManager.CurrentUser.U_ID

                            EqtOrderTable.Rows.Add(drEqtOrder)
                        End If
                    Next
                Next

                'Check & Save into database
                Using scope1 As New TransactionScope()

                    ' All writes run inside one TransactionScope. Complete is reached only after
                    ' every update returns, and leaving the Using block through an exception
                    ' disposes the scope without completing it.
                    If EqtOrderTable.Rows.Count > 0 Then
                        FendarenServices.RadarStockService.UpdateFoEqtPositionTrn(EqtOrderTable) 'beware
                    End If

                    If EqtBreachTable.Rows.Count > 0 Then
                        FendarenServices.LimitEngineService.UpdateBreachAprTrn(EqtBreachTable)
                        'SendBreachRequestNotification
                        For k As Integer = 0 To EqtBreachTable.Rows.Count - 1
                            ' Each saved breach triggers a notification carrying its breach id,
                            ' fund and stock.
                            SendBreachRequestNotification(EqtBreachTable(k).qBreachID, "EQUITY", EqtBreachTable(k).qFundCode, EqtBreachTable(k).qStockCode)
                        Next
                    End If

                    If EqtBreachDetailTable.Rows.Count > 0 Then
                        FendarenServices.LimitEngineService.UpdateBreachDetailTrn(EqtBreachDetailTable)
                    End If

                    scope1.Complete()
                End Using
                SaveOrderMultiFund = True
            End If

            Return SaveOrderMultiFund

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Function

    ''' <summary>
    ''' Returns True when any row's FundCode equals v_strCriteria. An empty table, or one with no
    ''' match, returns False, the function result's default. It is Shared and touches no instance
    ''' state.
    ''' </summary>
    Private Shared Function CheckTable(ByVal v_DT As DataTable, ByVal v_strCriteria As String) As Boolean
        Try

            If v_DT.Rows.Count > 0 Then
                For i As Integer = 0 To (v_DT.Rows.Count - 1)
                    If v_DT(i)("FundCode").ToString = v_strCriteria Then
                        CheckTable = True
                        Exit For
                    End If
                Next
            Else
                CheckTable = False
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Function

End Class
