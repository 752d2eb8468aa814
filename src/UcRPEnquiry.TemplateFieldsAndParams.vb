' Builds an enquiry's result grid or pivot grid from a stored procedure's output or a saved
' template, and drives the parameter dialog and paging controls. retreiveParam loads the
' procedure's parameters, optionally prefilled from the template, into a modal dialog.
' getStoreProcedureSchema then either executes the procedure with those values or reuses the
' cached DsQuery, and binds the result to the control chosen by boolPivotOrGrid. Controls are set
' directly on the thread whose id is mainThreadId and otherwise through Invoke or requireInvoke.
' setFieldTableSelection rebuilds DTFields, whose rows must line up with DsQuery's columns because
' column removal relies on matching positions.
Imports System.Data.OleDb
Imports DevExpress.XtraLayout.Customization
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_RadarPortFolio.dsSDFGeneral
Imports System.ServiceModel
Imports System.Threading

Partial Public Class UcRPEnquiry
    Inherits DevExpress.XtraEditors.XtraUserControl

    Public Delegate Sub populateGrid(ByVal pivotGrid As DevExpress.XtraPivotGrid.PivotGridControl)

    ''' <summary>
    ''' Splits filterString on "---" with empty entries kept, so "a---b" gives ["a","b"] and
    ''' "a------b" gives ["a","","b"].
    ''' </summary>
    Public Function splitCriteriaString() As ArrayList
        Dim splitCriteria As New ArrayList

        splitCriteria.AddRange(filterString.Split(New String() {"---"}, StringSplitOptions.None))

        Return splitCriteria
    End Function

    ''' <summary>
    ''' The template's EnqSelect holds a comma-space separated field list before "|" and the
    ''' procedure name after it, so "A, B|spX" keeps only columns A and B.
    ''' </summary>
    Private Sub getFieldFromTemplate(Optional ByVal v_sSelectQuery As String = Nothing)
        'Field Selection

        Dim strFields() As String = Split(DTTemplate(0).EnqSelect.ToString.Substring(0, DTTemplate(0).EnqSelect.ToString.IndexOf("|")), ", ")

        If strFields.Count > 0 Then
            'Field Selection
            Dim FilterView As DataView = DsQuery.Tables(0).DefaultView
            ' VB compares Nothing with a string as an empty string, so an empty filter also skips
            ' this assignment and leaves the shared default view's current RowFilter in place.
            If v_sSelectQuery <> Nothing Then FilterView.RowFilter = v_sSelectQuery
            Dim newTable As DataTable = FilterView.ToTable
            Dim check As Boolean = True

            ' A column survives only if its name matches a listed field exactly, including case;
            ' check is reset after each column so one match cannot carry over to the next.
            For i As Integer = 0 To DsQuery.Tables(0).Columns.Count - 1
                For j As Integer = 0 To strFields.Count - 1
                    If DsQuery.Tables(0).Columns(i).ToString.Equals(strFields(j)) Then check = False
                Next

                If check Then newTable.Columns.Remove(DsQuery.Tables(0).Columns(i).ToString)
                check = True
            Next

            ' On the main thread only the schema is bound, since Clone copies columns without
            ' rows; from a background thread the filtered table with its rows is bound.
            If Thread.CurrentThread.ManagedThreadId = mainThreadId Then
                If boolPivotOrGrid Then
                    PivotGCResult.DataSource = newTable.Clone
                Else
                    gridResult.DataSource = newTable.Clone
                End If
            Else
                If boolPivotOrGrid Then
                    PivotGCResult.Invoke(New MethodInvoker(Sub() PivotGCResult.DataSource = newTable))
                Else
                    requireInvoke("load", newTable)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs the procedure or reuses cached results, then rebuilds fields, captions and the helper
    ''' tempGrid for the active control.
    ''' </summary>
    Private Sub getStoreProcedureSchema(Optional ByVal v_sSelectQuery As String = Nothing)
        Try
            If boolPivotOrGrid Then
                PivotGCResult.Invoke(New MethodInvoker(Sub() PivotGCResult.Fields.Clear()))
            Else
                requireInvoke("clear", Nothing)
            End If

            ' The cached path requires an earlier successful execution, which sets boolSPSchema,
            ' and CmbSelectType index 1.
            If boolSPSchema = True And CmbSelectType.SelectedIndex = 1 Then
                Dim FilterView As DataView = DsQuery.Tables(0).DefaultView
                ' The filter is cleared explicitly here so an earlier enquiry's row filter does
                ' not carry into this one.
                If v_sSelectQuery <> Nothing Then FilterView.RowFilter = v_sSelectQuery Else FilterView.RowFilter = ""
                Dim newTable As DataTable = FilterView.ToTable
                ' DTFields row i stands for DsQuery column i, so a false Show in row 2 removes the
                ' third column.
                For i As Integer = 0 To DTFields.Rows.Count - 1
                    If Not CBool(DTFields(i)("Show")) Then
                        newTable.Columns.Remove(DsQuery.Tables(0).Columns(i).ColumnName)
                    End If
                Next
                If boolPivotOrGrid Then
                    PivotGCResult.Invoke(New MethodInvoker(Sub() PivotGCResult.DataSource = newTable))
                Else
                    requireInvoke("load", newTable)
                End If

            Else
                'retreive parameter from the grid to execute sp
                Dim paramList As New List(Of String)
                For i = 0 To grdParamView.DataRowCount - 1
                    ' Each parameter is encoded as name|type|value, for example "@Id|int|5", in
                    ' grid row order.
                    paramList.Add(grdParamView.GetRowCellDisplayText(i, "PARAMETER_NAME") & "|" & grdParamView.GetRowCellDisplayText(i, "DATA_TYPE") & "|" & grdParamView.GetRowCellDisplayText(i, "value"))
                Next

                Dim aParamList() As String = paramList.ToArray

                DsQuery.Tables.Clear()
                DsQuery = FendarenServices.CommonService.ExecuteSP(strSPName, aParamList)
                If DsQuery.Tables.Count > 0 And Thread.CurrentThread.ManagedThreadId = mainThreadId Then
                    If boolPivotOrGrid Then
                        PivotGCResult.DataSource = DsQuery.Tables(0).Clone
                    Else
                        gridResult.DataSource = DsQuery.Tables(0).Clone
                    End If
                ElseIf DsQuery.Tables.Count < 1 Then
                    Exit Sub
                ElseIf boolPivotOrGrid Then
                    PivotGCResult.Invoke(New MethodInvoker(Sub() PivotGCResult.DataSource = DsQuery.Tables(0)))
                Else
                    requireInvoke("load", Nothing)
                End If
                ' Later calls with CmbSelectType index 1 take the cached branch instead of
                ' executing again.
                boolSPSchema = True

                ' Index 0 with an itemType other than "S" narrows the fresh result to the
                ' template's field list.
                If CmbSelectType.SelectedIndex = 0 AndAlso Not itemType.Equals("S") Then getFieldFromTemplate(v_sSelectQuery)
            End If

            If boolPivotOrGrid Then
                ' RetrieveFields recreates every pivot field in the row area; the captions are
                ' converted in the next step.
                PivotGCResult.Invoke(New MethodInvoker(Sub() PivotGCResult.RetrieveFields(DevExpress.XtraPivotGrid.PivotArea.RowArea, True)))
            Else
                requireInvoke("best", Nothing)
            End If

            If boolPivotOrGrid Then
                PivotGCResult.Invoke(New MethodInvoker(Sub()
                                                           For i As Integer = 0 To PivotGCResult.Fields.Count - 1
                                                               PivotGCResult.Fields.Item(i).Caption = ModClientUtility.ConvertReportColumnHeader(PivotGCResult.Fields.Item(i).Caption)
                                                           Next
                                                       End Sub))
            Else
                requireInvoke("convert", Nothing)
            End If

            ' tempGrid receives a schema copy with Int16 columns widened to Int32, and DateTime
            ' columns get the DateEdit1 editor; this runs only on the main thread.
            If Thread.CurrentThread.ManagedThreadId = mainThreadId AndAlso Not itemType.Equals("S") Then
                Dim tempTable As DataTable = DsQuery.Tables(0).Clone
                For Each col As DataColumn In tempTable.Columns
                    If col.DataType Is GetType(System.Int16) Then
                        col.DataType = GetType(System.Int32)
                    End If
                Next

                GridView1.Columns.Clear()
                tempGrid.DataSource = tempTable

                For Each col In GridView1.Columns
                    col.Caption = col.FieldName
                    If UCase(col.ColumnType.Name) = "DATETIME" Then
                        col.ColumnEdit = DateEdit1
                    End If

                Next

            End If

            If boolPivotOrGrid Then PivotGCResult.OptionsBehavior.HorizontalScrolling = DevExpress.XtraPivotGrid.PivotGridScrolling.Control

        Catch fex As FaultException
            MessageBox.Show(fex.Message)
            CmbItem.EditValue = Nothing
            Exit Sub

        Catch ex As Exception
            ' A true result from the exception policy means the exception is rethrown to the
            ' caller.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub setFieldTableSelection(ByVal boolSelectAll As Boolean)
        Try
            Dim dtColumnName As DataColumn
            Dim dtcolshow As DataColumn
            Dim I As Integer
            Dim newRow As DataRow

            If DsQuery.Tables.Count > 0 Then
                ' The two columns are added only when the table does not already have exactly two,
                ' so repeat calls reuse them.
                If DTFields.Columns.Count <> 2 Then
                    dtColumnName = New DataColumn("COLUMN_NAME", GetType(System.String))
                    dtcolshow = New DataColumn("Show", GetType(System.Boolean))
                    DTFields.Columns.Add(dtColumnName)
                    DTFields.Columns.Add(dtcolshow)
                End If
                ' Rows are rebuilt on every call, one per DsQuery column in the same order, which
                ' keeps the positional match used for column removal.
                DTFields.Rows.Clear()

                For I = 0 To DsQuery.Tables(0).Columns.Count - 1
                    newRow = DTFields.NewRow
                    If boolSelectAll Then
                        newRow(1) = True
                    Else
                        newRow(1) = False
                    End If

                    ' With chkRawData unchecked, COLUMN_NAME holds a converted display header that
                    ' may differ from the real column name; removal uses position, so this does
                    ' not matter there.
                    If Not chkRawData.Checked Then
                        newRow(0) = ModClientUtility.ConvertReportColumnHeader(DsQuery.Tables(0).Columns(I).ToString)
                    Else
                        newRow(0) = DsQuery.Tables(0).Columns(I).ToString
                    End If
                    DTFields.Rows.Add(newRow)
                Next

                gcField.DataSource = DTFields
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Nothing for an Optional Boolean is False, so by default the procedure name already in
    ''' strSPName is used.
    ''' </summary>
    Private Sub retreiveParam(Optional ByVal v_sFromTemplate As Boolean = Nothing)
        Dim DsParamList As New DataSet
        Dim strSQL As String

        DsParamList.Tables.Clear()

        strSQL = ""

        ' The procedure name is everything after the first "|" in EnqSelect.
        If v_sFromTemplate Then strSPName = DTTemplate(0).EnqSelect.ToString.Substring(DTTemplate(0).EnqSelect.ToString.IndexOf("|") + 1)

        ' Single quotes are doubled inside the literal, so a name O'x becomes 'O''x'.
        strSQL = "SELECT PARAMETER_NAME,DATA_TYPE FROM INFORMATION_SCHEMA.PARAMETERS WHERE SPECIFIC_NAME= '" & Replace(strSPName, "'", "''") & "'"

        DsParamList = FendarenServices.CommonService.RunQuery(strSQL)

        If DsParamList.Tables.Count > 0 Then
            DsParamList.Tables(0).Columns.Add("value", GetType(System.String))
            If v_sFromTemplate Then
                If Not String.IsNullOrEmpty(DTTemplate(0).StoreProcParams) Then
                    Dim SPParamList() As String = Split(DTTemplate(0).StoreProcParams, "|")

                    ' Saved values are assigned by position, so "5|abc" fills the first two
                    ' parameter rows; the template's order must match the schema's parameter
                    ' order.
                    For i = 0 To SPParamList.Count - 1
                        DsParamList.Tables(0).Rows(i).Item("value") = SPParamList(i)
                    Next
                End If
            End If

            grdParam.DataSource = DsParamList.Tables(0)
            grdParam.RefreshDataSource()
        End If
        ' The dialog is shown modally even when the schema query returned no table.
        multiPStr = "sp"
        MultiPForm.Controls.Add(grpParameter)
        grpParameter.Enabled = True
        grpParameter.Location = New Point(0, 0)
        MultiPForm.Size = New Size(466, 282)
        MultiPForm.Text = "Parameters"
        MultiPForm.ShowDialog()
    End Sub

    Private Sub SpinEdit1_Properties_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SpinEditPage.EditValueChanged
        Try
            ' page 0 means paging is off, so value changes then do not start a background load.
            If page <> 0 Then
                BackgroundWorkerData.RunWorkerAsync()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub chkPaging_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPaging.CheckedChanged
        Try
            If chkPaging.CheckState = CheckState.Unchecked Then
                SpinEditPage.Enabled = False
                lblPagingPage.Text = " of 0 "
                ' page is reset before EditValue is set to 1 so the EditValueChanged handler sees
                ' 0 and does not start the worker.
                page = 0
                SpinEditPage.EditValue = 1
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
