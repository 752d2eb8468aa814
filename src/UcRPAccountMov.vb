' A user control that shows account movements for one fund over a date range in a grid, and lets
' the user narrow the rows by reporting group, print them, export them or drill into one GL code.
' On load, Initialize clears the fund and sets both dates. The View button runs LoadAccountMov,
' which fills the shared DTAccMov table, binds it to the grid and enables the reporting-group
' lookup. That lookup fills itself from a query, and a chosen group becomes a RowFilter on
' DTAccMov's default view. Changing the fund or either date clears and disables the group lookup
' until the next successful View.
Imports FendarenServiceRef

Public Class UcRPAccountMov
    ''' <summary>
    ''' Result table shared by the view, filter and lookup code; each call to the AccountMovement
    ''' service replaces it with a new table.
    ''' </summary>
    Dim DTAccMov As New FendarenServiceRef.RS_RadarPortFolio.DsProGenBo.sp_AccountMovementDataTable

    ''' <summary>
    ''' Fills every caption, header and super tip from MYLanguage; it needs the controls that
    ''' InitializeComponent creates, so the constructor calls it only after that.
    ''' </summary>
    Private Sub ApplyUIText()
        lblStartDate.Text = MYLanguage.Lbl_StartDate
        lblEndDate.Text = MYLanguage.Lbl_EndDate
        lblFundCode.Text = MYLanguage.Lbl_FundCode
        lblReportingGrp1.Text = MYLanguage.Lbl_FinGrp1

        GLCode.Caption = MYLanguage.Col_GLCode
        ShortGL.Caption = MYLanguage.Col_ShortGL
        AssetCodeDescription.Caption = MYLanguage.Col_AssetCodeDesc
        GLDescriptionMov.Caption = MYLanguage.Col_GLDescription
        StartBal.Caption = MYLanguage.Col_StartBalance
        TotDebit.Caption = MYLanguage.Col_TotalDebit
        TotCredit.Caption = MYLanguage.Col_TotalCredit
        TotMov.Caption = MYLanguage.Col_TotalMovement
        EndBal.Caption = MYLanguage.Col_EndBalance

        btnView.Text = MYLanguage.Btn_View
        btnPrint.Text = MYLanguage.Btn_Print
        btnExport.Text = MYLanguage.Btn_ExportToExcel

        gcAccMovement.Text = MYLanguage.Hdr_AccMovement
        gcFilter.Text = MYLanguage.Hdr_FilterInformation

        btnView.SuperTip = GetSuperTips(MYLanguage.Stt_View, MYLanguage.Stc_ViewAccMovement)
        cmbFundCode.SuperTip = GetSuperTips(MYLanguage.Stt_FundCode, MYLanguage.Stc_FundCode)
        dtpStartdate.SuperTip = GetSuperTips(MYLanguage.Stt_StartDate, MYLanguage.Stc_StartDate)
        dtpEndDate.SuperTip = GetSuperTips(MYLanguage.Stt_EndDate, MYLanguage.Stc_EndDate)
        btnExport.SuperTip = GetSuperTips(MYLanguage.Stt_Export, MYLanguage.Stc_ExportToExcel)
        btnPrint.SuperTip = GetSuperTips(MYLanguage.Stt_Print, MYLanguage.Stc_Print)
    End Sub

    Public Sub New()
        Try
            InitializeComponent()
            ApplyUIText()
            ' The fund lookup's handlers are attached here rather than through Handles, and both
            ' are routed through LoadCMB.
            AddHandler cmbFundCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
            AddHandler cmbFundCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

        Catch ex As Exception
            ' Every handler in this control uses this pattern: the exception goes to the
            ' "PresentationPolicy" handler and is rethrown only when HandleException returns True.
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Dispatches on the upper-cased control name, so only a control named cmbFundCode (any casing)
    ''' is filled and any other name does nothing; v_sKey carries typed text as a search key and is
    ''' Nothing when the list is opened by a button.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        Try
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBFUNDCODE"
                    QuickCMBLoad("ALLFUNDSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

            End Select
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Both branches do the same thing: reload the full fund list with no key, then open the popup.
    ''' </summary>
    Private Sub CmbControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                LoadCMB(sender)
                sender.ShowPopup()
            Else
                LoadCMB(sender)
                sender.showpopup()
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Runs when typed text is not in the list; the text becomes the LoadCMB search key before the
    ''' popup reopens, and empty text is ignored.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            If sender.text <> Nothing Then
                LoadCMB(sender, (sender.text))
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub

    Sub Initialize()
        Try
            cmbFundCode.EditValue = ""
            ' Both dates take the same business date, so the default range covers a single day.
            dtpEndDate.DateTime = FendarenServices.UtilityService.GetBoBizDate(0, 0)
            dtpStartdate.DateTime = FendarenServices.UtilityService.GetBoBizDate(0, 0)
            ' Kept disabled until LoadAccountMov returns rows.
            CmbReportingGrp1.Enabled = False
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub

    Private Sub BtnView_Click(sender As Object, e As EventArgs) Handles btnView.Click
        Try
            ' Dropping the old group list here means groups from an earlier fund or period are not
            ' offered against the new result.
            CmbReportingGrp1.Text = ""
            CmbReportingGrp1.Properties.DataSource = Nothing
            LoadAccountMov()

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Any change to the fund or dates leaves the displayed result out of step with the filter, so
    ''' the group lookup is emptied and locked until View is pressed again.
    ''' </summary>
    Private Sub MainCMB_EditValueChanged1(sender As Object, e As EventArgs) Handles cmbFundCode.EditValueChanged, dtpStartdate.EditValueChanged, dtpEndDate.EditValueChanged
        Try
            CmbReportingGrp1.EditValue = ""
            CmbReportingGrp1.Enabled = False
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub
    Private Sub LoadAccountMov()
        Try
            If cmbFundCode.Text.Length > 0 Then
                ' The old rows are cleared before the date check, so an invalid range still leaves
                ' the grid empty.
                DTAccMov.Clear()
                ' Rejects a start before 1 Jan 1753 or a start after the end; for example, a start
                ' of 5 Mar and an end of 1 Mar shows the message and exits without calling the
                ' service.
                If dtpStartdate.DateTime.Date < CDate("1-Jan-1753") OrElse dtpEndDate.DateTime.Date > CDate("31-dec-9999") OrElse dtpStartdate.DateTime.Date > dtpEndDate.DateTime.Date Then
                    MessageBox.Show("Kindly setup the correct date.The date must be between 1/1/1753 and 12/31/9999.", MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                ' The fund text is passed for two arguments, together with the current company ID.
                DTAccMov = FendarenServices.RadarPortFolioService.AccountMovement(dtpStartdate.DateTime.Date, dtpEndDate.DateTime.Date, cmbFundCode.Text, cmbFundCode.Text, g_CurrentCompanyID)

                If DTAccMov.Rows.Count > 0 Then
                    ' The grid is rebound only when rows come back; on an empty result the grid
                    ' keeps its earlier binding.
                    gcAccMov.DataSource = DTAccMov
                    GridView1.BestFitColumns()
                    ' Sorting is set on DefaultView, the same view whose RowFilter the
                    ' reporting-group selection changes later.
                    DTAccMov.DefaultView.Sort = "ShortGL"

                    CmbReportingGrp1.Enabled = True
                Else
                    MessageBox.Show(MYLanguage.Str_RecordNotFound, MYLanguage.Str_NoRecord, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Else
                MessageBox.Show(MYLanguage.Str_SelectFund, MYLanguage.Str_FundNotFound, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub

    Sub LoadAccountDetail()
        Try
            ' Takes the GL code of the focused grid row and passes it to the drill-down form,
            ' along with the same date-only range and fund text used for the view.
            Dim GLCode As String = GridView1.GetFocusedRowCellValue("GLCode").ToString
            Dim FrmAccDrill As New FormAccountMovDrill(GLCode, dtpStartdate.DateTime.Date, dtpEndDate.DateTime.Date, cmbFundCode.Text)

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' A double-click anywhere on the grid acts on whichever row is focused.
    ''' </summary>
    Private Sub GcAccMov_DoubleClick(sender As Object, e As EventArgs) Handles gcAccMov.DoubleClick
        Try
            LoadAccountDetail()
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub


    Private Sub UcRPAccountMov_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Initialize()

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub

    Private Sub BtnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        Try
            Dim printableComponentLink1 As New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem())
            ' The report header repeats the fund and both dates, formatted as short dates, so a
            ' printout records the filter that produced it.
            printableComponentLink1.RtfReportHeader = MYLanguage.Lbl_FundCode & " " & cmbFundCode.EditValue.ToString & vbNewLine & _
                                                      MYLanguage.Lbl_StartDate & " " & FormatDateTime(CDate(dtpStartdate.EditValue), DateFormat.ShortDate) & vbNewLine & _
                                                      MYLanguage.Lbl_EndDate & " " & FormatDateTime(CDate(dtpEndDate.EditValue), DateFormat.ShortDate)

            printableComponentLink1.Component = gcAccMov
            printableComponentLink1.Landscape = True
            With printableComponentLink1
                ' Landscape orientation with 1-unit side margins gives the wide column set as much
                ' page width as possible.
                .Margins.Left = 1
                .Margins.Right = 1
                .ShowPreview()
            End With
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub

    Private Sub BtnExport_Click(sender As Object, e As EventArgs) Handles btnExport.Click
        Try
            ' Cancelling the dialog exits before anything is written.
            If SaveFile.ShowDialog() <> DialogResult.OK Then Exit Sub
            SaveFile.OverwritePrompt = True
            SaveFile.AddExtension = True
            gcAccMov.ExportToXls(SaveFile.FileName)
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub

    Private Sub CmbReportingGrp1_EditValueChanged(sender As Object, e As EventArgs) Handles CmbReportingGrp1.EditValueChanged
        Try
            ' An empty group clears the filter and shows every row again; a non-empty one filters
            ' only while the fund and both date texts are filled.
            If CmbReportingGrp1.Text <> "" Then
                If dtpStartdate.Text <> "" And dtpEndDate.Text <> "" And cmbFundCode.Text <> "" Then
                    ' Selecting group G01, for example, gives the filter qRptGrp1ID = 'G01', so
                    ' only rows for that group stay in the view.
                    DTAccMov.DefaultView.RowFilter = "qRptGrp1ID = '" & CmbReportingGrp1.EditValue & "'"
                End If
            Else
                DTAccMov.DefaultView.RowFilter = ""
            End If

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub

    Private Sub CmbReportingGrp1_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles CmbReportingGrp1.ButtonPressed
        Try
            ' Ellipsis loads the full group list (no key); Delete clears the selection through
            ' SetMyValue.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                LoadcmbReportingGrp1()
            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete Then
                CmbReportingGrp1.SetMyValue("")
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub

    Private Sub CmbReportingGrp1_ProcessNewValue(sender As Object, e As EventArgs) Handles CmbReportingGrp1.ProcessNewValue
        Try
            If CmbReportingGrp1.Text <> "" Then
                ' The typed text is passed as the search key, so the list narrows to matching IDs
                ' or descriptions.
                LoadcmbReportingGrp1(sender.text)

            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Fills the group lookup only when DTAccMov has rows, so groups can be chosen only after a
    ''' successful view.
    ''' </summary>
    Private Sub LoadcmbReportingGrp1(Optional v_sKey As String = Nothing)
        Try
            Dim DtrptGrp1 As New DataTable
            Dim v_sqldbKey As String = ""
            Dim v_sFundCode As String = ""
            If DTAccMov.Count > 0 Then
                ' Wraps the key for LIKE and doubles single quotes; key A'B becomes %A''B%, and a
                ' Nothing key becomes %% and matches every non-null group.
                v_sqldbKey = "%" & Replace(v_sKey, "'", "''") & "%"
                v_sFundCode = Replace(Convert.ToString(cmbFundCode.EditValue), "'", "''")
                ' Returns the distinct reporting groups linked, through the GL chart, to
                ' trial-balance rows of this fund between the two dates; the full DateTime values,
                ' times included, are sent in invariant yyyyMMdd HH:mm:ss form.
                DtrptGrp1 = FendarenServices.UtilityService.GetDynamicData("SELECT DISTINCT C.qRptGrp1ID,C.RptGrp1Desc
                FROM BoAAADailyTrialBalanceMst as A Left Join BoAAAGLChartSdf as B on A.ShortGL=B.qGLCode
                left join aaAAAFinGrouping1Sdf as C on B.qRptGrp1ID=C.qRptGrp1ID
                WHERE A.TBDate>='" & dtpStartdate.DateTime.ToString("yyyyMMdd HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "' and A.TBDate<='" & dtpEndDate.DateTime.ToString("yyyyMMdd HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "' and A.qFundCode = '" & v_sFundCode & "' and " & _
                "(C.qRptGrp1ID like '" & v_sqldbKey & "' OR C.RptGrp1Desc like '" & v_sqldbKey & "')")
                ' Columns are rebuilt on each load; the ID serves as both display and value, and
                ' that value is what the RowFilter compares.
                CmbReportingGrp1.Properties.Columns.Clear()
                CmbReportingGrp1.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("qRptGrp1ID", 100, MYLanguage.Col_ID))
                CmbReportingGrp1.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("RptGrp1Desc", 250, MYLanguage.Col_Description))
                CmbReportingGrp1.Properties.DisplayMember = "qRptGrp1ID"
                CmbReportingGrp1.Properties.ValueMember = "qRptGrp1ID"
                CmbReportingGrp1.Properties.DataSource = DtrptGrp1
                CmbReportingGrp1.ShowPopup()
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub
End Class
