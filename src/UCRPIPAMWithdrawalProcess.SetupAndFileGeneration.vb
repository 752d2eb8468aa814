' A withdrawal-process user control that labels its fields and grid columns, resets the entry
' controls and shows counts of pending withdrawal rows read from TmpCYDATRAWithdrawalProcess. On
' load it builds the in-memory dtCapital schema first and then runs Initialize. Combo boxes fill
' their lists only when the user opens them or types, through LoadCMB and QuickCMBLoad. The
' Generate button uses Excel Interop to build a one-row upload template, save it as .xls and
' release the COM objects. AddNewSheet, WriteHeader, GetCharCol and ConvertDTToArray form that
' Excel pipeline, and the last two helpers show the splash wait form and update its text.
Imports FendarenServiceRef

Partial Class UCRPIPAMWithdrawalProcess
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Mixes localized strings from MYLanguage with fixed English literals, so labels such as
    ''' Request Date, Batch and Payment Currency stay in English whatever language is loaded; the
    ''' NAV and exchange-rate captions are cleared to empty.
    ''' </summary>
    Private Sub ApplyUIText()
        LblFundCode.Text = MYLanguage.Lbl_FundCode
        lblFundName.Text = MYLanguage.Lbl_FundName
        LblNotificationDate.Text = "Request Date:"
        LblAmount.Text = MYLanguage.Lbl_Amount
        lblType.Text = MYLanguage.Lbl_Type
        lblRemark.Text = MYLanguage.Lbl_Remarks
        lblBatch.Text = "Batch:"

        lcNAV.Text = ""
        lcExchgRate.Text = ""
        lblPayCurr.Text = "Payment Currency:"

        btnSave.Text = MYLanguage.Btn_Save
        btnSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)
        btnRemove.Text = MYLanguage.Btn_Remove
        btnRemove.SuperTip = GetSuperTips(MYLanguage.Stt_RemoveRow, MYLanguage.Stc_RemoveRow)
        btnToGrid.Text = "To Grid"
        btnToGrid.SuperTip = GetSuperTips(MYLanguage.Stt_SavetoGrid, MYLanguage.Stc_SavetoGrid)
        btnBatchUpload.Text = MYLanguage.Btn_BatchUpload + " To Grid"
        btnBatchUpload.SuperTip = GetSuperTips(MYLanguage.Stt_BatchUpload, MYLanguage.Stc_BatchUpload)
        btnGenFile.Text = "Generate Batch Upload Format"
        btnGenFile.SuperTip = GetSuperTips(MYLanguage.Stt_GenerateExcel, MYLanguage.Stc_GenerateExcel)
        btnFRXMYR.Text = "Gen Fee Form"
        btnFRXMYR.SuperTip = GetSuperTips("Withdrawal Process Form", "Click to Open form to insert buy/sell rate, charges and process withdrawal.")
        ceSelectAll.Text = "Select All"
        btnPrint.Text = MYLanguage.Btn_PrintToExcel
        btnPrint.SuperTip = GetSuperTips(MYLanguage.Stt_PrintExcel, MYLanguage.Stc_PrintExcel)

        '*Grid*
        gvSelect.Caption = MYLanguage.Col_Select
        gvqFundCode.Caption = MYLanguage.Col_FundCode
        gvFundName.Caption = MYLanguage.Col_FundName
        gvNotificationDate.Caption = "Request Date"
        gvAmount.Caption = "Request Amount (USD)"
        gvType.Caption = MYLanguage.Col_Type
        gvStatus.Caption = MYLanguage.Col_Status
        gvExpMngFee.Caption = MYLanguage.Col_ManagementFee
        gvExpPerformanceFee.Caption = "Performance Fee"
        gvExpBankCharges.Caption = MYLanguage.Col_BankCharges
        gvRemark.Caption = MYLanguage.Col_Remarks
        gvqBatchID.Caption = "Batch ID"
        gvReportDateOne.Caption = "Payment Clearance Date"
        gvSettCurr.Caption = "SettleCurrency"

    End Sub

    ''' <summary>
    ''' Returns the form to its entry state: the grid is unbound and reloaded with "N/A" and "W",
    ''' the same batch id and status pair the approval count below filters on, and every input
    ''' control is blanked.
    ''' </summary>
    Public Sub Initialize()
        Try
            Me.gcCapital.DataSource = Nothing
            LoadGrid("N/A", "W")
            gvProcessDate.Visible = False
            cmbFundCode.SetMyValue("")
            txtFundName.Text = ""
            ' The request date defaults to dtBoBizDateCycle2 rather than the machine date; the
            ' generated template uses the same value.
            dtpNotificationDate.EditValue = dtBoBizDateCycle2
            txtAmount.Value = 0
            ' An index of -1 leaves neither withdrawal type selected, so the user must pick one.
            rgType.SelectedIndex = -1
            txtRemark.Text = ""
            cmbBatch.SetMyValue("")
            ceSelectAll.Checked = False
            ceInactive.Visible = False
            ceInactive.Checked = False
            ceWithdrawalFlag.Visible = False
            ceWithdrawalFlag.Checked = False
            ceWithdrawalFlag.Enabled = False
            Dim dt As DataTable
            ' Rows with status S and no batch yet (qBatchID 'N/A') are counted for the button
            ' caption; the whole row set is fetched only to read Rows.Count, e.g. 4 rows gives
            ' "(4) Waiting For Batching".
            dt = FendarenServices.UtilityService.GetDynamicData("select * from TmpCYDATRAWithdrawalProcess where Status = 'S' and qBatchID = 'N/A'")
            btnNotification.Text = "(" & dt.Rows.Count & ") Waiting For Batching"

            Dim dt2 As DataTable
            ' Same count for status W, the rows still awaiting approval.
            dt2 = FendarenServices.UtilityService.GetDynamicData("select * from TmpCYDATRAWithdrawalProcess where Status = 'W' and qBatchID = 'N/A'")
            btnNotifApproval.Text = "(" & dt2.Rows.Count & ") Waiting For Approval"

            '*CYDATRA Integration: Handle Waiting For Batching and Waiting For Approval Tab After Submitted to Backend
            Dim CurrentUserID As String = SecurityManager.CurrentUser.U_ID
            ' Apostrophes in the user id are doubled before it is concatenated into the SQL text,
            ' so an id such as O'Neil stays one string literal. Any matching row puts the user in
            ' CustomerServiceTeam, and then tabs 2 to 5 and both notification buttons are hidden;
            ' with no row nothing is changed.
            Dim dtRole As DataTable = FendarenServices.UtilityService.GetDynamicData("select * from _User_UserRole where U_ID = '" & Replace(CurrentUserID, "'", "''") & "' and qRoleID = 'CustomerServiceTeam'")
            If dtRole.Rows.Count > 0 Then
                XtraTabPage2.PageVisible = False
                XtraTabPage3.PageVisible = False
                XtraTabPage4.PageVisible = False
                XtraTabPage5.PageVisible = False
                btnNotifApproval.Visible = False
                btnNotification.Visible = False
            End If

        Catch ex As Exception
            ' HandleException decides by the "PresentationPolicy" rules whether the error is
            ' rethrown; when it returns False the error is swallowed and the method just ends. The
            ' same pattern guards the other handlers here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub UCRPIPAMWithdrawalProcess_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The table schema is built before Initialize runs, so dtCapital already has its columns
        ' when the grid is reset.
        CreateTemporaryTable()

        Initialize()

    End Sub


    ''' <summary>
    ''' Replaces dtCapital with a new empty table on each call; columns added without a type default
    ''' to String, while the flags, dates and money fields get Boolean, DateTime and Decimal so grid
    ''' sorting and editing use those types.
    ''' </summary>
    Private Sub CreateTemporaryTable()

        Try
            dtCapital = New DataTable
            dtCapital.TableName = "dtCapital"


            dtCapital.Columns.Add("Select", GetType(Boolean))
            dtCapital.Columns.Add("qFundCode")
            dtCapital.Columns.Add("FundName")
            dtCapital.Columns.Add("NotificationDate", GetType(DateTime))
            dtCapital.Columns.Add("ProcessDate", GetType(DateTime))
            dtCapital.Columns.Add("SettCurr")
            dtCapital.Columns.Add("PayCurr")
            dtCapital.Columns.Add("Amount", GetType(Decimal))
            dtCapital.Columns.Add("Type")
            dtCapital.Columns.Add("Remark")
            dtCapital.Columns.Add("Status")
            dtCapital.Columns.Add("qTempTrnID")
            dtCapital.Columns.Add("qBatchID")
            dtCapital.Columns.Add("ExpMngFee", GetType(Decimal))
            dtCapital.Columns.Add("ExpCustFee", GetType(Decimal))
            dtCapital.Columns.Add("ExpPerformanceFee", GetType(Decimal))
            dtCapital.Columns.Add("ExpBankCharges", GetType(Decimal))
            dtCapital.Columns.Add("ExpMaintenanceFee", GetType(Decimal))
            dtCapital.Columns.Add("ExpWrapFee", GetType(Decimal))
            dtCapital.Columns.Add("ReportDateOne", GetType(DateTime))
            dtCapital.Columns.Add("ReportDateTwo", GetType(DateTime))
            dtCapital.Columns.Add("ChequeNo")
            dtCapital.Columns.Add("ChequeDate", GetType(DateTime))
            dtCapital.Columns.Add("Inactive", GetType(Boolean))
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Uses late binding on the control: its Name is read first and, when that is empty,
    ''' properties.name is used instead. The match is case-insensitive through UCase, both currency
    ''' combos load the same CURRENCYSDF list, and an unknown name loads nothing. v_sKey carries
    ''' typed text through to QuickCMBLoad.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing)

        Try
            Dim v_scmbName As String = v_ObjCmb.name
            If Len(v_scmbName) = 0 Then
                v_scmbName = v_ObjCmb.properties.name
            End If
            Select Case UCase(v_scmbName)
                Case "CMBFUNDCODE"
                    QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBSETTCURR"
                    QuickCMBLoad("CURRENCYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBPAYCURR"
                    QuickCMBLoad("CURRENCYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    ''' <summary>
    ''' The Combo button and any other button kind reload the list and open the popup; the Delete
    ''' button is deliberately left with no action.
    ''' </summary>
    Private Sub cmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Combo Then
                LoadCMB(sender)
                sender.ShowPopup()
            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete Then
            Else
                LoadCMB(sender)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Comparing a String with Nothing in VB treats an empty string as equal, so both empty and
    ''' missing text are skipped; otherwise the typed text is passed as the key and the list is
    ''' reloaded and shown.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try

            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The Excel application is created before the Try so the Catch block can still release it if
    ''' anything later fails.
    ''' </summary>
    Private Sub btnGenFile_Click(sender As Object, e As EventArgs) Handles btnGenFile.Click
        '*Create New Workbook*
        Dim Excel As New Microsoft.Office.Interop.Excel.Application

        Try

            Dim ExcelFilePath As String = Nothing

            Using dlg As SaveFileDialog = New SaveFileDialog()
                dlg.RestoreDirectory = True
                dlg.Filter = "Excel XLS Files(*.xls)|*.xls"
                dlg.FilterIndex = 3

                If dlg.ShowDialog() = DialogResult.OK Then
                    ExcelFilePath = dlg.FileName

                    Dim ds As DataSet
                    Dim dtl As DataTable
                    Dim dtl_Grid As DataTable
                    ds = New DataSet
                    dtl = New DataTable
                    dtl_Grid = New DataTable

                    Dim workBooks As Microsoft.Office.Interop.Excel.Workbook
                    Dim Missing As Object = System.Reflection.Missing.Value
                    ' The new workbook starts with one sheet, and AddNewSheet then adds a sheet
                    ' and renames whichever sheet is active.
                    Excel.SheetsInNewWorkbook = 1
                    workBooks = Excel.Workbooks.Add(Missing)

                    '*New WorkSheet For Withdrawal Upload Data*
                    dtl_Grid.Columns.Add(New DataColumn("FundCode", GetType(String)))
                    dtl_Grid.Columns.Add(New DataColumn("RequestDate", GetType(DateTime)))
                    dtl_Grid.Columns.Add(New DataColumn("SettleCurrency", GetType(String)))
                    dtl_Grid.Columns.Add(New DataColumn("Amount", GetType(Decimal)))
                    dtl_Grid.Columns.Add(New DataColumn("Type", GetType(String)))
                    dtl_Grid.Columns.Add(New DataColumn("PaymentCurrency", GetType(String)))
                    dtl_Grid.Columns.Add(New DataColumn("Remark", GetType(String)))
                    dtl_Grid.Columns.Add(New DataColumn("InactiveFundAfterFullWithdrawal", GetType(String)))

                    ' One sample row shows the expected input: blank codes and currencies, the
                    ' business date, amount 0, the hint text "Full/Partial" for Type, and the
                    ' inactive flag written as the text "False" rather than a Boolean.
                    Dim drNew As DataRow
                    drNew = dtl_Grid.NewRow
                    drNew.Item("FundCode") = ""
                    drNew.Item("RequestDate") = dtBoBizDateCycle2
                    drNew.Item("SettleCurrency") = ""
                    drNew.Item("Amount") = 0
                    drNew.Item("Type") = "Full/Partial"
                    drNew.Item("PaymentCurrency") = ""
                    drNew.Item("Remark") = ""
                    drNew.Item("InactiveFundAfterFullWithdrawal") = "False"
                    dtl_Grid.Rows.Add(drNew)

                    ' Header goes on row 1, so the sample row lands on row 2.
                    AddNewSheet(Excel, dtl_Grid, True, "WITHDRAWAL", 1)

                    With Excel
                        ' make the Excel application visible to the user
                        .Caption = "Withdrawal Process List"
                        .Visible = True
                        .WindowState = Microsoft.Office.Interop.Excel.XlWindowState.xlMaximized
                        .UserControl = True
                    End With

                    ' DisplayAlerts is turned off before SaveAs so an existing file of the same
                    ' name is overwritten without a prompt; xlWorkbookNormal writes the classic
                    ' .xls format that the dialog filter offers.
                    If Not ExcelFilePath Is Nothing AndAlso ExcelFilePath.Trim <> "" Then
                        '*Save The File - overwrite if exists with the same name*
                        workBooks.Application.DisplayAlerts = False 'hide all alert messages (forces overwrite dialog to not appear)
                        workBooks.SaveAs(ExcelFilePath, Microsoft.Office.Interop.Excel.XlFileFormat.xlWorkbookNormal, Missing, Missing, Missing, Missing, Microsoft.Office.Interop.Excel.XlSaveAsAccessMode.xlExclusive, Missing, Missing, Missing, Missing, Missing)
                        '*End Save The File - overwrite if exists with the same name*
                    End If

                    ' The workbook is closed and Excel quit before the COM references are
                    ' released, workbook first and then the application.
                    workBooks.Close(True, Missing, Missing)
                    Excel.Quit()

                    releaseObject(workBooks)
                    releaseObject(Excel)

                    MessageBox.Show("Your File is successfully saved in " & ExcelFilePath)
                End If

            End Using


        Catch ex As Exception
            ' On any error the message is shown and the application reference is released.
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            releaseObject(Excel)
        End Try

    End Sub


    ''' <summary>
    ''' When v_bAddNewSheet is True the added sheet becomes the active one, and only the active
    ''' sheet is renamed and filled. Data starts in column A one row below the header; for 1 row and
    ''' 8 columns with header row 1 the target is resized to A2:H2. An empty table skips the resize
    ''' and the range stays a single cell.
    ''' </summary>
    Public Sub AddNewSheet(Excel As Microsoft.Office.Interop.Excel.Application, v_Dt As DataTable, v_bAddNewSheet As Boolean, v_sSheetName As String, v_iHeaderRow As Integer)

        If v_bAddNewSheet Then
            Excel.Sheets.Add(Type.Missing, Type.Missing, Type.Missing, Type.Missing)
        End If


        Excel.ActiveSheet.Name = v_sSheetName

        WriteHeader(Excel.ActiveSheet, v_Dt, v_iHeaderRow)
        '*Write Data*
        Dim sheetRange As Microsoft.Office.Interop.Excel.Range = Excel.Range("A" & (v_iHeaderRow + 1))
        If v_Dt.Rows.Count <> 0 Then
            sheetRange = sheetRange.Resize(v_Dt.Rows.Count, v_Dt.Columns.Count)
        End If
        ' Assigning the 2-D array to the range writes every cell in one COM call instead of one
        ' call per cell.
        sheetRange.Value = ConvertDTToArray(v_Dt)
        '*End Write Data*

        Excel.Columns.AutoFit()

    End Sub


    ''' <summary>
    ''' Writes each column name across the header row starting at v_iStartCol, then sets a number
    ''' format on the whole sheet column from the DataTable column type: DateTime gets DATE, Double
    ''' and Decimal get MONEY, and String columns keep Excel's default. The header row is made bold
    ''' last.
    ''' </summary>
    Public Sub WriteHeader(v_Obj As Object, v_DT As DataTable, Optional v_iHeaderRow As Integer = 1, Optional v_iStartCol As Integer = 1)

        For i As Integer = 0 To v_DT.Columns.Count - 1
            v_Obj.Cells(v_iHeaderRow, v_iStartCol + i).Value = v_DT.Columns(i).ColumnName
            Dim v_sChar As String = GetCharCol(i + 1, v_Obj)

            Select Case UCase(v_DT.Columns(i).DataType.Name)
                Case "DATETIME"
                    v_Obj.Range(v_sChar & ":" & v_sChar).NumberFormat = ModClientUtility.GetFormatString("DATE", 2)
                Case "DOUBLE", "DECIMAL"
                    v_Obj.Range(v_sChar & ":" & v_sChar).NumberFormat = ModClientUtility.GetFormatString("MONEY", 2)
                Case "FLOAT"
                    v_Obj.Range(v_sChar & ":" & v_sChar).NumberFormat = ModClientUtility.GetFormatString("RATE", 2)
                Case "INT16", "INT32", "INTEGER"
                    v_Obj.Range(v_sChar & ":" & v_sChar).NumberFormat = ModClientUtility.GetFormatString("CUST", 0)
            End Select
        Next i
        v_Obj.Range(v_iHeaderRow & ":" & v_iHeaderRow).EntireRow.Font.Bold = True

    End Sub

    ''' <summary>
    ''' Cells(1, n).Address returns an absolute reference such as "$AB$1" for column 28; splitting
    ''' on "$" gives "", "AB", "1", so element 1 is the column letter.
    ''' </summary>
    Public Function GetCharCol(ByVal v_iCol As Integer, ByVal v_WorkSheet As Object) As String
        Dim v_Xcel As String = v_WorkSheet.Cells(1, v_iCol).address.ToString()
        Dim strArray() As String = Split(v_Xcel, "$") '<--these are the characters you want...

        Return strArray(1)
    End Function

    ''' <summary>
    ''' Copies the table into a zero-based rows by columns object array, row index first, matching
    ''' the shape Range.Value expects for the resized range.
    ''' </summary>
    Public Function ConvertDTToArray(ByVal v_DT As DataTable) As Object(,)

        Dim Arr(v_DT.Rows.Count - 1, v_DT.Columns.Count - 1) As Object
        Dim row, col As Integer

        For row = 0 To v_DT.Rows.Count - 1
            For col = 0 To v_DT.Columns.Count - 1
                Arr(row, col) = v_DT(row)(col)
            Next
        Next

        ConvertDTToArray = Arr

        Return Arr

    End Function

    ''' <summary>
    ''' ReleaseComObject lowers the runtime wrapper's reference count on the COM object; any error
    ''' here is swallowed, and GC.Collect runs in every case through the Finally block.
    ''' </summary>
    Public Sub releaseObject(ByVal obj As Object)
        Try
            System.Runtime.InteropServices.Marshal.ReleaseComObject(obj)
            obj = Nothing
        Catch ex As Exception
            obj = Nothing
        Finally
            GC.Collect()
        End Try
    End Sub

    ''' <summary>
    ''' Any open splash form is closed first in both branches, so True never stacks a second
    ''' FormProcessing on top of an existing one.
    ''' </summary>
    Private Sub ShowWaitForm(ByVal bCaption As Boolean)
        Try
            If bCaption Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm()
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(FormProcessing), True, True)   'ver 2.03
            Else
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ' - UTILITY FOR SPLASH FORM -
    Private Sub SetWaitFormText(ByVal v_sCaption As String, Optional ByVal v_sDesc As String = "")
        ' Works on the form held by SplashScreenManager.Default, so it is meant to follow
        ' ShowWaitForm(True). The description always gets " Please wait..." appended, giving "
        ' Please wait..." with a leading space when v_sDesc is left empty.
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormCaption(v_sCaption)
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormDescription(v_sDesc + " Please wait...")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
