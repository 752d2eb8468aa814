' Lets a user look up invoice, self-billed and credit-note rows for a date range, company and
' print type through stored procedures, show them in a grid, and hand the selected rows to a
' service call. The constructor wires the two lookup editors and then calls Initialise, which
' resets the filters and the grid and is called again after every Generate. Enquiry fills the
' class-level dtGrid, and Generate later uses its column layout together with the grid's selected
' rows. The EInvoiceNCredit setting decides whether credit notes are merged into the invoice and
' self-billed results or offered as actions 2 and 3. The other buttons export the grid, pass
' response data to a service, and open a settings dialog.
Imports System.ComponentModel.Design
Imports System.Deployment.Application
Imports DevExpress.XtraEditors
Imports FendarenServiceRef
Imports FendarenControls
Imports FendarenMultilingual
Imports FendarenCommonLib

Public Class UCRPEInvoice
    ''' <summary>
    ''' Business date from GetBoBizDate, used by Initialise as the default for both date pickers.
    ''' </summary>
    Private dtValueDate As Date
    Private dtLastValueDate As Date
    Declare Function GetWindowThreadProcessId Lib "user32.dll" (ByVal hWnd As IntPtr,
    ByRef lpdwProcessId As Integer) As Integer
    Private sPath As String
    ''' <summary>
    ''' Result of the last Enquiry. Initialise sets it to Nothing and Enquiry replaces it with a new
    ''' table. Generate clones it to get the column layout for the rows it sends.
    ''' </summary>
    Private dtGrid As New DataTable
    Private dtGridshow As New DataTable
    Private row As DataRow
    ''' <summary>
    ''' Read once, when the control is built; field initialisers run before the constructor body, so
    ''' Initialise can already use it. A value of 1 merges credit notes into actions 0 and 1. A
    ''' value of 0 enables actions 2 and 3 instead. A value such as 2 disables actions 2 and 3 yet
    ''' merges nothing, because Enquiry tests for exactly 1.
    ''' </summary>
    Dim sCombineEinvoiceCredit As String = FendarenServices.UtilityService.GetDesc("S_Value", "_Setting", "S_Name", "EInvoiceNCredit", "")
    ''' <summary>
    ''' True closes any open wait form and then shows FormProcessing over this control. False only
    ''' closes it.
    ''' </summary>
    Private Sub ShowWaitForm(ByVal bCaption As Boolean)
        Try
            If bCaption = True Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(FormProcessing), True, True)

            Else
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            End If
        Catch ex As System.Exception
            ' Every handler in this class uses this pattern: the exception goes to the
            ' "PresentationPolicy" handler, and it is rethrown only when that handler returns
            ' True.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Updates the text of the default splash manager's wait form. The description always ends in "
    ''' Please wait...", so an empty description shows only that phrase.
    ''' </summary>
    Private Sub SetWaitFormText(ByVal v_sCaption As String, Optional ByVal v_sDesc As String = "")
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormCaption(v_sCaption)
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormDescription(v_sDesc + " Please wait...")
        Catch ex As System.Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' InitializeComponent must run first, because the handlers and Initialise below touch the
    ''' designer-created editors. Both lookups share one set of handlers, which tell them apart by
    ''' control Name in LoadCmb.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        AddHandler cmbCompanyID.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbCompanyID.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbCompanyID.Spin, AddressOf CmbControl_Spin

        AddHandler cmbPrintType.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbPrintType.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbPrintType.Spin, AddressOf CmbControl_Spin

        Initialise()
        ApplyUIText()
    End Sub
    ''' <summary>
    ''' Most captions come from MYLanguage. The print-type label, the Setting and Response buttons
    ''' and all tooltips use fixed English text.
    ''' </summary>
    Private Sub ApplyUIText()
        lblStartDate.Text = MYLanguage.Lbl_StartDate
        lblEndDate.Text = MYLanguage.Lbl_EndDate
        lblInvoiceType.Text = MYLanguage.Lbl_Action
        lblCompanyID.Text = MYLanguage.Lbl_CompanyId
        lblPrintType.Text = "Print Type:"
        BtnGenerate.Text = MYLanguage.Btn_Generate
        BtnEnquiry.Text = MYLanguage.Btn_Enquiry
        BtnExcel.Text = MYLanguage.Btn_ExportToExcel

        BtnSetting.Text = "Setting"
        BtnResponse.Text = "Response File"


        grpEInvoice.Text = MYLanguage.Str_EInvoice
        BtnEnquiry.SuperTip = GetSuperTips("Enquiry", "Click to Enquiry data with start date and end date.")
        BtnSetting.SuperTip = GetSuperTips("Setting", "Click to set up E-Invoice File Format and Transactions setting.")
        BtnGenerate.SuperTip = GetSuperTips("Generate E-Invoice", "Click to generate E-Invoice to defined path.")
        BtnExcel.SuperTip = GetSuperTips("Export to Excel", "Click to export to excel.")
        BtnResponse.SuperTip = GetSuperTips("Update Response File Data", "Click to update response file data.")

    End Sub
    ''' <summary>
    ''' Restores default filters and clears the grid. Because dtGrid becomes Nothing, the grid has
    ''' no rows to select until Enquiry runs again.
    ''' </summary>
    Private Sub Initialise()
        Try
            dtValueDate = FendarenServices.UtilityService.GetBoBizDate(0, 0)
            dtpStartDate.EditValue = dtValueDate
            dtpEndDate.EditValue = dtValueDate

            ' Action indexes used throughout: 0 e-invoice, 1 self-billed, 2 credit note for
            ' e-invoice, 3 credit note for self-billed.
            rgAction.SelectedIndex = 0
            ' "%%" matches the ALL row that LoadCmb adds to the company list, and it is passed to
            ' the stored procedures unchanged.
            cmbCompanyID.SetMyValue("%%")
            ' "All" is shown only if the EPrintType setting lists it, because LoadCmb adds no ALL
            ' row for print types.
            cmbPrintType.SetMyValue("All")
            dtpStartDate.Enabled = True
            dtpEndDate.Enabled = True
            dtpStartDate.Visible = True
            dtpEndDate.Visible = True
            BtnEnquiry.Visible = True
            dtGrid = Nothing
            dtGridshow = Nothing
            GCInvoice.DataSource = Nothing

            ' An empty setting becomes the string "0" through implicit conversion, so the CDbl
            ' below does not fail on empty input.
            If String.IsNullOrEmpty(sCombineEinvoiceCredit) Then
                sCombineEinvoiceCredit = 0
            End If

            ' Actions 2 and 3 are offered only when credit notes are not merged into actions 0 and
            ' 1.
            If CDbl(sCombineEinvoiceCredit) = 0 Then
                rgAction.Properties.Items.Item(2).Enabled = True
                rgAction.Properties.Items.Item(3).Enabled = True
            Else
                rgAction.Properties.Items.Item(2).Enabled = False
                rgAction.Properties.Items.Item(3).Enabled = False
            End If
        Catch ex As System.Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Fills a lookup chosen by the control's Name. Unnamed editors are left unchanged. Display and
    ''' caption lists are pipe-separated and line up with the width list, so
    ''' "qCompanyID|CompanyName" pairs with "100|150".
    ''' </summary>
    Public Sub LoadCmb(ByVal v_ObjCmb As LookUpEdit, Optional ByVal v_sKey As String = "")
        Try
            Select Case v_ObjCmb.Name
                Case "cmbCompanyID"
                    Dim dt As New DataTable
                    Dim sDisplayMember As String
                    Dim sValueMember As String
                    Dim isWidth As String
                    ' The locals start as Nothing, and Len of Nothing is 0, so these defaults are
                    ' always applied.
                    If Len(sDisplayMember) = 0 Then
                        sDisplayMember = ("qCompanyID|CompanyName")
                    End If
                    If Len(sValueMember) = 0 Then
                        sValueMember = ("Company ID|Company Name")
                    End If
                    If Len(isWidth) = 0 Then
                        isWidth = ("100|150")
                    End If

                    ' Only company IDs listed in the EInvoiceGenByID setting are offered. The
                    ' union adds the '%%' row shown as ALL.
                    dt = FendarenServices.UtilityService.GetDynamicData("select qCompanyID,CompanyName from aaAAACompanySdf where qCompanyID in (select Item from dbo.fn_GetListArray((select top 1 S_Value from _Setting where S_Name = 'EInvoiceGenByID'))) union select qCompanyID = '%%',CompanyName='ALL'")

                    SetCMB(v_ObjCmb, dt, sDisplayMember, sValueMember, isWidth, 0, 0)

                Case "cmbPrintType"
                    Dim dt As New DataTable
                    Dim sDisplayMember As String
                    Dim sValueMember As String
                    Dim isWidth As String
                    If Len(sDisplayMember) = 0 Then
                        sDisplayMember = "Type"
                    End If
                    If Len(sValueMember) = 0 Then
                        sValueMember = "Type"
                    End If
                    If Len(isWidth) = 0 Then
                        isWidth = "150"
                    End If

                    ' Print types are the items of the EPrintType setting, with one column used
                    ' both as display and value.
                    dt = FendarenServices.UtilityService.GetDynamicData("select Item as Type from dbo.fn_GetListArray((select top 1 S_Value from _Setting where S_Name = 'EPrintType'))")

                    SetCMB(v_ObjCmb, dt, sDisplayMember, sValueMember, isWidth, 0, 0)
            End Select
        Catch ex As System.Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' The lists are filled only when the Plus button is pressed or a new value is typed. Each
    ''' time, the list is reloaded and then the popup is opened.
    ''' </summary>
    Private Sub CmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Plus Then
                LoadCmb(sender, "")
                sender.ShowPopup()
            End If
        Catch ex As System.Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' sender is typed Object, so Text and ShowPopup are resolved at run time against the lookup
    ''' editor.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            If sender.Text IsNot Nothing Then
                LoadCmb(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As System.Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Marking the spin as handled stops the mouse wheel and arrow keys from moving the selection.
    ''' </summary>
    Private Sub CmbControl_Spin(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.SpinEventArgs)
        Try
            e.Handled = True

        Catch ex As System.Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Doubles single quotes so a value can sit inside a quoted SQL literal, for example O'Neil
    ''' becomes O''Neil. Concatenating with "" turns Nothing into an empty string.
    ''' </summary>
    Private Function SqlText(ByVal v_Value As Object) As String
        Return CStr("" & v_Value).Replace("'", "''")
    End Function

    Private Sub BtnEnquiry_Click(sender As Object, e As EventArgs) Handles BtnEnquiry.Click
        Try
            GVInvoice.ClearSelection()
            GCInvoice.DataSource = Nothing

            dtGrid = New DataTable
            dtGridshow = New DataTable
            Dim dt As New DataTable
            Dim dt2 As New DataTable
            Dim dtnew As New DataTable
            If String.IsNullOrEmpty(sCombineEinvoiceCredit) = True Then
                sCombineEinvoiceCredit = 0
            End If
            ' Each procedure call passes, in order: start date and end date as yyyyMMdd, the mode
            ' text, the company ID, the print type, the current user's ID and today's date.
            If rgAction.SelectedIndex = 0 Then
                dt = FendarenServices.UtilityService.GetDynamicData("EXEC [dbo].[sp_GenerateEInvoice] '" & dtpStartDate.DateOnly.ToString("yyyyMMdd") _
                    & "', '" & dtpEndDate.DateOnly.ToString("yyyyMMdd") _
                    & "', 'EInvoice', '" & SqlText(cmbCompanyID.EditValue) _
                    & "', '" & SqlText(cmbPrintType.EditValue) _
                                & "', '" & SqlText(FendarenServices.SecurityManager.CurrentUser.U_ID) _
                    & "', '" & Now.Date.ToString("yyyyMMdd") & "'")

                ' Clone keeps the schema with no rows, so the credit-note merge below still has a
                ' table with columns to merge into.
                If dt.Rows.Count > 0 Then
                    dtnew = dt.Copy
                Else
                    dtnew = dt.Clone
                End If
                If CDbl(sCombineEinvoiceCredit) = 1 Then
                    dt2 = FendarenServices.UtilityService.GetDynamicData("EXEC [dbo].[sp_GenerateCreditNote] '" & dtpStartDate.DateOnly.ToString("yyyyMMdd") _
                        & "', '" & dtpEndDate.DateOnly.ToString("yyyyMMdd") _
                        & "', 'EInvoice', '" & SqlText(cmbCompanyID.EditValue) _
                         & "', '" & SqlText(cmbPrintType.EditValue) _
                                & "', '" & SqlText(FendarenServices.SecurityManager.CurrentUser.U_ID) _
                        & "', '" & Now.Date.ToString("yyyyMMdd") & "'")
                    If dt2.Rows.Count > 0 Then
                        ' AddWithKey adds any credit-note columns missing from the invoice table,
                        ' so both sets of rows appear in one grid.
                        dtnew.Merge(dt2, True, MissingSchemaAction.AddWithKey)
                    End If
                End If
                ' When nothing was found, dtGrid stays the empty table created above, which leads
                ' to the "No record" message.
                If dtnew.Rows.Count > 0 Then
                    dtGrid = dtnew
                End If

            ElseIf rgAction.SelectedIndex = 1 Then
                dt = FendarenServices.UtilityService.GetDynamicData("EXEC [dbo].[sp_GenerateEInvoice] '" & dtpStartDate.DateOnly.ToString("yyyyMMdd") _
                    & "', '" & dtpEndDate.DateOnly.ToString("yyyyMMdd") _
                    & "', 'SelfBilled', '" & SqlText(cmbCompanyID.EditValue) _
                     & "', '" & SqlText(cmbPrintType.EditValue) _
                                & "', '" & SqlText(FendarenServices.SecurityManager.CurrentUser.U_ID) _
                    & "', '" & Now.Date.ToString("yyyyMMdd") & "'")
                If dt.Rows.Count > 0 Then
                    dtnew = dt.Copy
                Else
                    dtnew = dt.Clone
                End If
                If CDbl(sCombineEinvoiceCredit) = 1 Then
                    dt2 = FendarenServices.UtilityService.GetDynamicData("EXEC [dbo].[sp_GenerateCreditNote] '" & dtpStartDate.DateOnly.ToString("yyyyMMdd") _
                         & "', '" & dtpEndDate.DateOnly.ToString("yyyyMMdd") _
                         & "', 'SelfBilled', '" & SqlText(cmbCompanyID.EditValue) _
                         & "', '" & SqlText(cmbPrintType.EditValue) _
                                & "', '" & SqlText(FendarenServices.SecurityManager.CurrentUser.U_ID) _
                         & "', '" & Now.Date.ToString("yyyyMMdd") & "'")
                    If dt2.Rows.Count > 0 Then
                        dtnew.Merge(dt2, True, MissingSchemaAction.AddWithKey)
                    End If
                End If
                If dtnew.Rows.Count > 0 Then
                    dtGrid = dtnew
                End If

            ElseIf rgAction.SelectedIndex = 2 Then
                ' When credit notes are a separate action, the procedure result becomes the grid
                ' source directly, without copying.
                dtGrid = FendarenServices.UtilityService.GetDynamicData("EXEC [dbo].[sp_GenerateCreditNote] '" & dtpStartDate.DateOnly.ToString("yyyyMMdd") _
                    & "', '" & dtpEndDate.DateOnly.ToString("yyyyMMdd") _
                    & "', 'EInvoice', '" & SqlText(cmbCompanyID.EditValue) _
                    & "', '" & SqlText(cmbPrintType.EditValue) _
                                & "', '" & SqlText(FendarenServices.SecurityManager.CurrentUser.U_ID) _
                    & "', '" & Now.Date.ToString("yyyyMMdd") & "'")
            ElseIf rgAction.SelectedIndex = 3 Then
                dtGrid = FendarenServices.UtilityService.GetDynamicData("EXEC [dbo].[sp_GenerateCreditNote] '" & dtpStartDate.DateOnly.ToString("yyyyMMdd") _
                    & "', '" & dtpEndDate.DateOnly.ToString("yyyyMMdd") _
                    & "', 'SelfBilled', '" & SqlText(cmbCompanyID.EditValue) _
                     & "', '" & SqlText(cmbPrintType.EditValue) _
                                & "', '" & SqlText(FendarenServices.SecurityManager.CurrentUser.U_ID) _
                    & "', '" & Now.Date.ToString("yyyyMMdd") & "'")

            End If

            ' Every row is preselected, so Generate sends the whole result unless the user narrows
            ' the selection. Column 0 gets a count summary in the footer.
            If dtGrid.Rows.Count > 0 Then
                GCInvoice.DataSource = dtGrid
                GVInvoice.SelectAll()
                GVInvoice.Columns(0).SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Count
                GVInvoice.Columns(0).SummaryItem.DisplayFormat = "Total: {0} items"
                GVInvoice.OptionsView.ShowFooter = True
            Else
                MessageBox.Show("No record found for the selected criteria.", "No Record", MessageBoxButtons.OK, MessageBoxIcon.Information)
                GCInvoice.DataSource = Nothing
            End If

        Catch ex As System.Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnGenerate_Click(sender As Object, e As EventArgs) Handles BtnGenerate.Click
        Try
            ' The path is only checked for being set and shown in the success message. It is not
            ' passed to the service call below.
            Dim FilePath As String = FendarenServices.UtilityService.GetDesc("S_Value", "_Setting", "S_Name", "EInvFilePath", "")
            If FilePath = "" Then
                MessageBox.Show("Please insert the path to setting before proceed.", "Insert Path", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation)
            Else
                ' Clears column filters so the row handles read next are resolved against the
                ' unfiltered view.
                GVInvoice.ClearColumnsFilter()

                Dim selectedRowsIndex As Integer() = GVInvoice.GetSelectedRows()
                If selectedRowsIndex.Length > 0 Then
                    ' The clone keeps dtGrid's columns. The table is named because a DataTable
                    ' needs a non-empty TableName to be serialised for the service call.
                    Dim dt As DataTable = dtGrid.Clone
                    dt.TableName = "PassData"
                    ' This may be "%%" when ALL is chosen.
                    Dim CompanyId As String = cmbCompanyID.EditValue

                    For Each RowIndex As Integer In selectedRowsIndex
                        Dim selectedRow As DataRow = GVInvoice.GetDataRow(RowIndex)
                        ' ImportRow copies the row's values and state into the new table without
                        ' detaching the row from the grid source.
                        dt.ImportRow(selectedRow)
                    Next
                    ' Actions 0 and 1 send the mode "EInvoice", and actions 2 and 3 send
                    ' "CreditNote". The action index is also passed so the service can tell the
                    ' pairs apart. The end date is sent formatted as yyMMdd.
                    If rgAction.SelectedIndex = 0 Then
                        FendarenServices.RadarPortFolioService.EInvoiceTmpInsert(dt, "EInvoice", rgAction.SelectedIndex, CompanyId, Format(dtpEndDate.EditValue, "yyMMdd"))
                        MessageBox.Show("Invoice successfully created to " + FilePath, "Successful", MessageBoxButtons.OK, MessageBoxIcon.Information)

                    ElseIf rgAction.SelectedIndex = 1 Then
                        FendarenServices.RadarPortFolioService.EInvoiceTmpInsert(dt, "EInvoice", rgAction.SelectedIndex, CompanyId, Format(dtpEndDate.EditValue, "yyMMdd"))
                        MessageBox.Show("Self-Billed successfully created to " + FilePath, "Successful", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ElseIf rgAction.SelectedIndex = 2 Then
                        FendarenServices.RadarPortFolioService.EInvoiceTmpInsert(dt, "CreditNote", rgAction.SelectedIndex, CompanyId, Format(dtpEndDate.EditValue, "yyMMdd"))
                        MessageBox.Show("Credit Note(E-Invoice) successfully created to " + FilePath, "Successful", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ElseIf rgAction.SelectedIndex = 3 Then
                        FendarenServices.RadarPortFolioService.EInvoiceTmpInsert(dt, "CreditNote", rgAction.SelectedIndex, CompanyId, Format(dtpEndDate.EditValue, "yyMMdd"))
                        MessageBox.Show("Credit Note(Self-Billed) successfully created to " + FilePath, "Successful", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                    ' Resets the form after sending, so another Enquiry is needed before the next
                    ' Generate.
                    Initialise()
                Else
                    ' Reached when no rows are selected, including before any Enquiry, since
                    ' Initialise leaves the grid empty.
                    MessageBox.Show("Record Not found", "Not Exist", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation)
                    Initialise()
                End If

            End If
        Catch ex As System.Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Cancelling the dialog leaves FileName empty, which ends the handler without exporting.
    ''' </summary>
    Private Sub BtnExcel_Click(sender As Object, e As EventArgs) Handles BtnExcel.Click
        Try
            Dim dlgExport As New System.Windows.Forms.SaveFileDialog
            dlgExport.Filter = "Excel file|*.xls"
            dlgExport.ShowDialog()

            If dlgExport.FileName = "" Then
                Exit Sub
            End If

            Dim ErrMsg As String = ""
            ' CheckFileAccess with "W" checks that the chosen file can be written and fills ErrMsg
            ' for the warning shown otherwise.
            If CheckFileAccess(dlgExport.FileName, "W", ErrMsg) = False Then
                MessageBox.Show(ErrMsg, MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            GCInvoice.ExportToXls(dlgExport.FileName)

        Catch ex As System.Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Only the exact reply "Success" counts as done. Any other returned text is shown to the user
    ''' as the error message.
    ''' </summary>
    Private Sub BtnResponse_Click(sender As Object, e As EventArgs) Handles BtnResponse.Click
        Dim res As String
        Try
            res = FendarenServices.RadarPortFolioService.UpdateIRBMNo(res)
            If res = "Success" Then
                MessageBox.Show("Done", MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show(res, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch ex As System.Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The settings form is modal and disposed by Using. sCombineEinvoiceCredit is not read again
    ''' here, so a changed EInvoiceNCredit takes effect only when the control is built anew.
    ''' </summary>
    Private Sub BtnSetting_Click(sender As Object, e As EventArgs) Handles BtnSetting.Click
        Try
            Using frm As New FormEInvoiceSetting
                frm.ShowDialog()
            End Using

        Catch ex As System.Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
