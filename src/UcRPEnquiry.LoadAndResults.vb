' Fills the lookup combos, and switches between pivot and grid output. It loads enquiry results
' and exports them. The BackgroundWorker's DoWork calls GcResultLoad, which builds SQL from the
' template, the selected fields in DTFields and the filter text. It then runs that SQL directly or
' page by page through sp_QueryResultSetPaging, and binds DsQuery to the pivot or the grid.
' Because the load runs off the UI thread, control changes go through Invoke or requireInvoke.
' RunWorkerCompleted then restores a template's saved layout and fits columns. The shared fields
' DsQuery, page, strSPName, filterString and boolPivotOrGrid carry state between these steps.
Imports System.ComponentModel
Imports System.IO
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Ribbon.Customization
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraPivotGrid
Imports FendarenControls
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_UtilityService.dsSDFGeneral


Partial Public Class UcRPEnquiry
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private Sub CmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles CmbTemplate.ButtonPressed, CmbItem.ButtonPressed
        Try
            ' Only the Close-kind button reloads the list. CmbItem is reloaded through LoadCMB
            ' with the text currently typed, and any other sender goes to LoadCmbCtrl before the
            ' popup is opened on the fresh data.
            If e.Button.Kind = ButtonPredefines.Close Then
                If CType(sender, FendarenControls.FendarenLookUpEdit).Name.Equals("CmbItem") Then
                    LoadCMB(CType(sender, DevExpress.XtraEditors.LookUpEdit), sender.text)
                Else
                    LoadCmbCtrl(CType(sender, DevExpress.XtraEditors.LookUpEdit))
                End If
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    Private Sub LoadCmbCtrl _
        (ByVal v_ObjCtrl As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_skey As String = Nothing)
        Try
            Dim iCtrlName As String = v_ObjCtrl.Name
            Dim sDisplayColumns As String
            Dim sCaptionColumns As String
            Dim sWidthColumns As String
            Dim dataTable As GeneralLookUpDataTable
            ' Each case sets pipe-separated display fields, captions and widths that pair up by
            ' position. It then binds the service result and exits. A control with any other name
            ' is left untouched.
            Select Case iCtrlName
                Case "CmbTemplate"
                    sDisplayColumns = "qEnqScriptID|Description"
                    sCaptionColumns = "Templete ID|Description"
                    sWidthColumns = "100|250"
                    ' v_skey is passed through unchanged as the lookup filter argument. The three
                    ' trailing arguments are always Nothing.
                    dataTable =
                        FendarenServices.UtilityService.GetLookUpData("qEnqScriptID,Description", "aaAAASqlEnqSdf",
                                                                v_skey, Nothing,
                                                                Nothing, Nothing)


                    SetCMB(CType(v_ObjCtrl, DevExpress.XtraEditors.LookUpEdit), dataTable,
                           sDisplayColumns,
                           sCaptionColumns, sWidthColumns, 0, 0)

                    Exit Sub
            End Select
            Select Case iCtrlName
                Case "CmbItem"
                    sDisplayColumns = "qEnquiryID|Description"
                    sCaptionColumns = "qEnquiryID|Description"
                    sWidthColumns = "100|250"
                    dataTable =
                        FendarenServices.UtilityService.GetLookUpData("qEnquiryID,Description", "aaAAAEnquirySdf",
                                                                v_skey, Nothing,
                                                                Nothing, Nothing)
                    SetCMB(CType(v_ObjCtrl, DevExpress.XtraEditors.LookUpEdit), dataTable,
                           sDisplayColumns,
                           sCaptionColumns, sWidthColumns, 0, 0)
                    Exit Sub
            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub CmbControl_Spin(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.SpinEventArgs)
        ' Marking the spin as handled stops a spin action from changing the combo's value.
        e.Handled = True
    End Sub

    Private Sub rbGrid_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbGrid.CheckedChanged
        ' Pivot output turns raw data off and locks it, because the raw-data caption handling in
        ' ConvertGridCaptions applies only to the grid.
        If rbPivot.Checked Then
            boolPivotOrGrid = True
            chkRawData.Checked = False
            chkRawData.Enabled = False
        Else
            boolPivotOrGrid = False
            chkRawData.Enabled = True
        End If
    End Sub
    Private Sub GridView1_FilterEditorCreated(ByVal sender As Object, ByVal e As FilterControlEventArgs) Handles GridView1.FilterEditorCreated
        Dim fc As DevExpress.XtraEditors.FilterControl = e.FilterControl
        ' With this off, operands and operators are not picked from popup menus in the filter
        ' editor.
        e.FilterControl.UseMenuForOperandsAndOperators = False
    End Sub

    Private Sub GcFieldLoad(ByVal chkSelectAll As Boolean)
        Try
            If EnquiryDataTable.Rows.Count > 0 Then
                ' Stored-procedure items ("S") get their field list elsewhere, from
                ' setFieldTableSelection, so nothing happens for them here.
                Select Case itemType
                    Case "S"
                    Case Else
                        ' Single quotes are doubled so the name stays inside the SQL literal. The
                        ' query lists the columns of the table or view named strSPName.
                        Dim strSql As String = "SELECT COLUMN_NAME FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = '" & strSPName.Replace("'", "''") & "'"
                        Dim DT_Fields As New DataSet
                        DT_Fields = FendarenServices.CommonService.RunQuery(strSql)
                        If DT_Fields.Tables.Count > 0 Then
                            DTFields = DT_Fields.Tables(0)
                            Dim dataTableCol As New DataColumn("Show", GetType(Boolean))
                            DTFields.Columns.Add(dataTableCol)
                            ' Every row gets the same Show value. For example, with chkSelectAll
                            ' False every row is False, and GcResultLoad then keeps strFields as
                            ' "*".
                            For i As Integer = 0 To DTFields.Rows.Count - 1
                                If Not chkSelectAll Then
                                    DTFields(i).Item("Show") = False
                                Else
                                    DTFields(i).Item("Show") = True
                                End If
                            Next
                            gcField.DataSource = DTFields
                        End If
                End Select
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    Private Sub GcResultLoad(ByVal v_bDefaultTable As Boolean)


        Try


            Dim strFields As String = "*"
            Dim strWhere As String = ""
            Dim bFirst = True

            If Not itemType.Equals("S") Then


                ' This builds a bracketed list of the shown columns only. For example, with Show
                ' True for A and C, strFields becomes "[A], [C]". If no row is shown, it stays
                ' "*".
                For i As Integer = 0 To DTFields.Rows.Count - 1
                    If bFirst Then
                        If CBool(DTFields(i).Item("Show")) Then
                            strFields = "[" & DTFields(i).Item("COLUMN_NAME").ToString & "]"
                            bFirst = False
                        End If
                    Else
                        If CBool(DTFields(i).Item("Show")) Then strFields = strFields & ", [" & DTFields(i).Item("COLUMN_NAME").ToString & "]"
                    End If
                Next

                If v_bDefaultTable Then 'just load the column only
                    strWhere = " WHERE 1=2"
                Else


                    If MmeQuery.Text = "" Then
                        strWhere = ""
                    Else
                        ' The WHERE clause comes from segment 1 of filterString, the filter panel
                        ' text, converted to SQL.
                        strWhere = " WHERE " & convertSQLQuery(splitCriteriaString(1))
                    End If
                End If
            End If
            '************************************************
            Dim strSql As String
            strSql = ""
            ' Select type index 0 runs the template's own SELECT. Any other index builds a SELECT
            ' from the chosen fields over strSPName.
            If CmbSelectType.SelectedIndex = 0 Then
                Select Case itemType
                    ' Stored-procedure items skip all the SQL below. The procedure path binds its
                    ' own result and returns early.
                    Case "S"
                        If filterString.Trim.Count > 0 Then
                            getStoreProcedureSchema(convertSQLQuery(splitCriteriaString(1)))
                        Else
                            getStoreProcedureSchema(Nothing)
                        End If
                        If boolPivotOrGrid Then
                            PivotGCResult.OptionsBehavior.HorizontalScrolling = PivotGridScrolling.Control
                        End If
                        Return
                    Case Else
                        strSql = DTTemplate(0).EnqSelect & strWhere
                        If chkPaging.CheckState = CheckState.Checked Then
                            ' IndexOf("FROM") + 5 skips "FROM" and one following character, and 6
                            ' skips "SELECT". For example, "SELECT a, b FROM tbl" gives strSPName
                            ' "tbl" and strFields " a, b ".
                            strSPName = DTTemplate(0).EnqSelect.Substring(DTTemplate(0).EnqSelect.IndexOf("FROM", StringComparison.OrdinalIgnoreCase) + 5)
                            strFields = DTTemplate(0).EnqSelect.Substring(6, DTTemplate(0).EnqSelect.IndexOf("FROM", StringComparison.OrdinalIgnoreCase) - 6)
                        End If
                End Select


            Else
                Select Case itemType
                    Case "S"
                        If filterString.Trim.Count > 0 Then
                            getStoreProcedureSchema(convertSQLQuery(splitCriteriaString(1)))
                        Else
                            getStoreProcedureSchema(Nothing)
                        End If
                        If boolPivotOrGrid Then
                            PivotGCResult.OptionsBehavior.HorizontalScrolling = PivotGridScrolling.Control
                        End If
                        Return
                    Case Else
                        strSql = "SELECT " & strFields & " FROM " & strSPName & strWhere
                End Select

            End If
            DsQuery.Tables.Clear()
            If v_bDefaultTable Then
                DsQuery = FendarenServices.CommonService.RunQuery(strSql)
            Else
                If chkPaging.CheckState = CheckState.Checked Then

                    Dim totalRecords As Integer
                    ' Page 0 marks the first paged load. Only then are the rows counted and the
                    ' page total set.
                    If page = 0 Then

                        Dim dsCount As DataSet = FendarenServices.CommonService.RunQuery("SELECT COUNT(0) FROM " & strSPName & strWhere)
                        If dsCount.Tables.Count > 0 Then
                            Dim dr As DataRow
                            ' If the count query returns several rows, the last one wins.
                            For Each dr In dsCount.Tables(0).Rows
                                totalRecords = Convert.ToInt32(dr(0))
                            Next
                            totalRows = totalRecords
                        End If

                        If lblPagingPage.InvokeRequired Then
                            ' Pages hold 3000 rows, and the count is ((total - 1) \ 3000) + 1. For
                            ' example, 7000 rows gives 2 + 1 = 3 pages. Zero rows gives 0 + 1 = 1
                            ' page, because integer division truncates -1 \ 3000 to 0.
                            lblPagingPage.Invoke(Sub() lblPagingPage.Text = " of " + (((totalRecords - 1) \ 3000) + 1).ToString())
                        Else
                            lblPagingPage.Text = " of " + (((totalRecords - 1) \ 3000) + 1).ToString()
                        End If

                        If SpinEditPage.InvokeRequired Then _
                                            SpinEditPage.Invoke(Sub() SpinEditPage.Properties.MaxValue = (((totalRecords - 1) \ 3000) + 1)) _
                                            Else SpinEditPage.Properties.MaxValue = (((totalRecords - 1) \ 3000) + 1)

                    End If

                    If SpinEditPage.InvokeRequired Then
                        ' The page number is read back from the spinner on the UI thread. A
                        ' nonzero page afterwards lets SpinEditPage's change handler start further
                        ' loads.
                        SpinEditPage.Invoke(Sub()
                                                SpinEditPage.Enabled = True
                                                page = Convert.ToInt32(SpinEditPage.EditValue)
                                            End Sub)
                    Else
                        SpinEditPage.Enabled = True
                        page = Convert.ToInt32(SpinEditPage.EditValue)
                    End If
                    ' Each parameter is sent as "name|type|value". The condition string carries
                    ' its leading " WHERE ".
                    DsQuery = FendarenServices.CommonService.ExecuteSP("sp_QueryResultSetPaging",
                                          {"@page|int|" + page.ToString(), "@tableName|NVARCHAR|" + strSPName,
                                           "@fields|NVARCHAR|" + strFields, "@sqlCondition|NVARCHAR|" + strWhere})

                Else
                    DsQuery = FendarenServices.CommonService.RunQuery(strSql)
                End If



            End If
            If DsQuery.Tables.Count > 0 Then

                If boolPivotOrGrid Then
                    ' Fields and columns are cleared before binding, so the new table's columns
                    ' are generated fresh. Captions are converted after binding.
                    PivotGCResult.Invoke(Sub() PivotGCResult.Fields.Clear())
                Else
                    Me.requireInvoke("clear")
                End If

                If boolPivotOrGrid Then
                    PivotGCResult.Invoke(Sub() PivotGCResult.DataSource = DsQuery.Tables(0))
                Else
                    Me.requireInvoke("load")
                End If


                If boolPivotOrGrid Then
                    PivotGCResult.Invoke(Sub()
                                             For i As Integer = 0 To PivotGCResult.Fields.Count - 1
                                                 PivotGCResult.Fields(i).Caption = ConvertReportColumnHeader(PivotGCResult.Fields(i).Caption)
                                             Next
                                         End Sub)
                Else
                    Me.requireInvoke("convert")
                End If

                ' The default-table load has no rows, which is why Int16 columns can be retyped to
                ' Int32 below before GridView1's filter columns are rebuilt.
                If v_bDefaultTable Then 'just load the column only
                    If boolPivotOrGrid Then
                        PivotGCResult.RetrieveFields(PivotArea.RowArea, True)
                    Else
                        Me.requireInvoke("best")

                    End If
                    For Each col As DataColumn In DsQuery.Tables(0).Columns
                        If col.DataType Is GetType(Int16) Then
                            col.DataType = GetType(Int32)
                        End If
                    Next
                    GridView1.Columns.Clear()
                    tempGrid.DataSource = DsQuery.Tables(0)

                    For Each qColumn As Object In GridView1.Columns
                        qColumn.Caption = qColumn.FieldName
                        Select Case UCase(qColumn.ColumnType.Name)
                            Case "DATETIME"
                                qColumn.ColumnEdit = DateEdit1
                            ' Boolean columns get a combo editor in the filter grid. DateTime
                            ' columns get the shared date editor.
                            Case "BOOLEAN"
                                qColumn.ColumnEdit = RepositoryItemComboBox1
                        End Select
                    Next

                End If
                If boolPivotOrGrid Then
                    PivotGCResult.OptionsBehavior.HorizontalScrolling = PivotGridScrolling.Control
                End If

            End If

        Catch ex As Exception
            ' The error is matched by text in the exception message. Each known message shows a
            ' user hint and returns, and anything else goes to the policy handler, which may
            ' rethrow.
            If ex.Message.Contains("Maximum") Then
                MessageBox.Show("Server Overload, please narrow down your enquiry request using prefilter criteria")
                Return
            End If
            If ex.Message.Contains("Conversion failed when converting") Then
                MessageBox.Show(
                    "Failed! Please correct the query format or reopen the Enquiry Screen.",
                    MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If
            If ex.Message.Contains("incompatible in the equal to operator") Then
                MessageBox.Show(
                    "Failed! Please change the operator to 'Is like' or 'Is not like'.",
                    MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If
            If ex.Message.Contains("Invalid column name") Then
                MessageBox.Show(
                    "Failed! One or more fields deleted or modified." & ControlChars.NewLine &
                    "Please delete the related template and create a new template.",
                    MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                    Throw
                End If
            End If
        End Try
    End Sub

    Private Sub requireInvoke(ByVal actionStr As String, Optional ByVal tempDT As DataTable = Nothing)
        ' Each action is marshalled to the grid's thread when needed. An action name that is not
        ' listed does nothing.
        If gridResult.InvokeRequired Then
            If actionStr.Equals("clear") Then
                gridResult.Invoke(Sub() GCGridView.Columns.Clear())
            ElseIf actionStr.Equals("best") Then
                gridResult.Invoke(Sub() GCGridView.BestFitColumns())
            ElseIf actionStr.Equals("load") Then
                ' LoadGCResult is used only on the Invoke path and only when a table is given.
                ' When no Invoke is needed, the grid is bound to DsQuery.Tables(0) and tempDT is
                ' not used.
                If tempDT IsNot Nothing Then
                    gridResult.Invoke(Sub() ModClientUtility.LoadGCResult(tempDT, gridResult))


                Else
                    gridResult.Invoke(Sub() gridResult.DataSource = DsQuery.Tables(0))
                End If
            ElseIf actionStr.Equals("convert") Then
                gridResult.Invoke(Sub() ConvertGridCaptions())
            End If
        Else

            If actionStr.Equals("clear") Then
                GCGridView.Columns.Clear()
            ElseIf actionStr.Equals("best") Then
                GCGridView.BestFitColumns()
            ElseIf actionStr.Equals("load") Then
                gridResult.DataSource = DsQuery.Tables(0)
            ElseIf actionStr.Equals("convert") Then
                ConvertGridCaptions()
            End If

        End If

    End Sub

    Private Sub ConvertGridCaptions()
        ' Without raw data, captions come from ConvertReportColumnHeader applied to the field
        ' name. With raw data, the field name is kept and DateTime columns get a fixed display
        ' format.
        If Not chkRawData.Checked Then
            For Each clm In GCGridView.Columns
                clm.Caption = ConvertReportColumnHeader(clm.FieldName)
            Next
        Else
            For Each clm In GCGridView.Columns
                clm.Caption = clm.FieldName
                Select Case UCase(clm.ColumnType.Name)
                    Case "DATETIME"
                        clm.DisplayFormat.FormatType = FormatType.DateTime
                        clm.DisplayFormat.FormatString = "dd-MMM-yyyy HH:mm:ss"
                End Select
            Next
        End If
    End Sub
    Private Sub BackgroundWorkerData_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorkerData.DoWork
        ' Cancellation is checked only before the load starts. A running GcResultLoad is not
        ' interrupted.
        If BackgroundWorkerData.CancellationPending Then
            e.Cancel = True
            Return
        End If
        GcResultLoad(False)
    End Sub

    Private Sub BackgroundWorkerData_RunWorkerCompleted(ByVal sender As Object,
                                                        ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) _
        Handles BackgroundWorkerData.RunWorkerCompleted
        Dim completedHandler As AsyncCompletedHandler
        completedHandler = AddressOf PivotFieldsRetrieved
        ' Pivot fitting waits for the asynchronous field retrieval and then continues in
        ' PivotFieldsRetrieved. The grid is fitted here.
        If boolPivotOrGrid Then
            PivotGCResult.RetrieveFieldsAsync(PivotArea.RowArea, True, completedHandler)
        Else
            If DsQuery.Tables.Count > 0 Then

                ' Only template-based loads (index 0) restore the layout stored in
                ' DTTemplate(0).PivotGridLayout.
                If CmbSelectType.SelectedIndex = 0 Then

                    Dim str As Stream = New MemoryStream(DTTemplate(0).PivotGridLayout)
                    GCGridView.RestoreLayoutFromStream(str)
                    str.Seek(0, SeekOrigin.Begin)
                End If
                ' Best fit runs only for smaller results. For example, 20 columns or 5000 rows
                ' skips it.
                If DsQuery.Tables(0).Columns.Count < 18 And DsQuery.Tables(0).Rows.Count < 4500 Then
                    GCGridView.BestFitColumns()
                End If


            End If
        End If
        ' In pivot mode the label is hidden before the asynchronous field retrieval has finished.
        Me.labelLoading.Visible = False

    End Sub


    ''' <summary>
    ''' Runs when the pivot has retrieved its fields: as the grid does in
    ''' BackgroundWorkerData_RunWorkerCompleted, a chosen template's saved layout is restored, and
    ''' the row area is fitted.
    ''' </summary>
    Private Sub PivotFieldsRetrieved(ByVal result As Object)
        If DsQuery.Tables.Count > 0 Then
            If CmbSelectType.SelectedIndex = 0 Then
                Dim str As Stream = New MemoryStream(DTTemplate(0).PivotGridLayout)
                PivotGCResult.RestoreLayoutFromStream(str)
                str.Seek(0, SeekOrigin.Begin)
            End If
            PivotGCResult.BestFitRowArea()
        End If
    End Sub

    Private Sub UcRPEnquiry_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If boolPivotOrGrid Then
                ' The loading label is parented to whichever result control is active, 80 pixels
                ' from the left and at half its height.
                labelLoading.Parent = PivotGCResult
            Else
                labelLoading.Parent = gridResult
            End If

            labelLoading.Text = MYLanguage.Str_Loading
            If boolPivotOrGrid Then
                labelLoading.Location = New Point(80, CInt(PivotGCResult.Height / 2))
            Else
                labelLoading.Location = New Point(80, CInt(gridResult.Height / 2))
            End If

            labelLoading.Font = New Font("Tahoma", 22, FontStyle.Bold)
            labelLoading.ForeColor = Color.IndianRed
            labelLoading.Size = New Size(650, 60)
            labelLoading.TextAlign = ContentAlignment.MiddleCenter
            labelLoading.Visible = False

            If boolPivotOrGrid Then
                PivotGCResult.Dock = DockStyle.Fill
            Else
                gridResult.Dock = DockStyle.Fill
            End If
            grpChart.Visible = False
            chartEnquiry.DataSource = Nothing
            ' Init runs after the label and docking are set up.
            Init()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub picEditFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles picEditFilter.Click
        Try
            ShowQueryFilter()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    Private Sub BtnExcel_Click(sender As Object, e As EventArgs) Handles BtnExcel.Click

        Try
            Dim exFileDialog As New SaveFileDialog With {
                .Filter = "Excel file|*.xls"
            }
            exFileDialog.ShowDialog()

            ' A cancelled dialog leaves FileName empty, so nothing is exported.
            If exFileDialog.FileName <> "" Then
                Dim strErr As String = ""
                ' CheckFileAccess with "W" checks write access and fills strErr when it fails, and
                ' that text is shown as the warning.
                If CheckFileAccess(exFileDialog.FileName, "W", strErr) Then

                    If boolPivotOrGrid Then
                        PivotGCResult.ExportToXls(exFileDialog.FileName)
                    Else
                        gridResult.ExportToXls(exFileDialog.FileName)
                    End If
                Else
                    MessageBox.Show(strErr, MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

End Class
