' Opens the filter editor, clears the screen state, and loads an empty result for the chosen
' template so that the result control and the filter grid get their columns before any data is
' fetched. LoadDefaultTable runs the template query with a WHERE that no row can match, then binds
' the empty table to the pivot or the grid depending on boolPivotOrGrid. It also rebuilds
' GridView1's columns for filter editing. The filter is kept in filterString as criteria and
' display text joined by "---", and splitCriteriaString separates the two.
Imports DevExpress.XtraSpreadsheet.Model
Imports System.IO
Imports FendarenCommonLib
Imports DevExpress.XtraPrinting

Partial Public Class UcRPEnquiry
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private Sub ShowQueryFilter()
        Try
            ' The editor is opened on column 0, so with no columns it is not shown at all.
            If GridView1.Columns.Count = 0 Then
                Exit Sub
            End If
            GridView1.ShowFilterEditor(GridView1.Columns(0))
            MmeQuery.Text = GridView1.FilterPanelText
            ' Segment 0 is the criteria string, which LoadDefaultTable puts back into
            ' ActiveFilterString. Segment 1 is the panel text, which GcResultLoad converts into a
            ' WHERE clause.
            filterString = GridView1.ActiveFilterString & "---" & GridView1.FilterPanelText

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub Reset()
        Try
            ' A single space trims to an empty string, so GcResultLoad then runs a
            ' stored-procedure item with no row filter.
            filterString = " "
            btnSave.Enabled = False
            DTFields.Rows.Clear()
            btnDelete.Enabled = False
            grpPrint.Enabled = False
            btnSave.Text = MYLanguage.Btn_Save
            btnSave.Enabled = False

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub LoadDefaultTable()
        Try
            Dim ds As New DataSet
            Dim sSQL As String = ""
            ' "WHERE 1=2" matches no row, so only the column schema comes back.
            sSQL = DTTemplate(0).EnqSelect & " WHERE 1=2"
            ds.Tables.Clear()
            ds = FendarenServiceRef.FendarenServices.CommonService.RunQuery(sSQL)
            If ds.Tables.Count > 0 Then


                If boolPivotOrGrid Then
                    PivotGCResult.Fields.Clear()
                Else
                    GCGridView.Columns.Clear()
                End If
                If boolPivotOrGrid Then
                    PivotGCResult.DataSource = ds.Tables(0)
                Else
                    gridResult.DataSource = ds.Tables(0)
                End If

                ds.Tables.Clear()
                ' The same FROM part is reused, still ending in " WHERE 1=2", so the filter grid
                ' gets every source column and not only the template's selection. For example,
                ' "SELECT a FROM t WHERE 1=2" becomes "Select * FROM t WHERE 1=2".
                ds = FendarenServiceRef.FendarenServices.CommonService.RunQuery("Select * " & sSQL.Substring(sSQL.IndexOf("FROM", StringComparison.OrdinalIgnoreCase)))
                For Each Kolom As DataColumn In ds.Tables(0).Columns
                    If Kolom.DataType Is GetType(Int16) Then Kolom.DataType = GetType(Int32) 'ITCB32275 Mcodes Int16, Grid integer kabul etmiyor
                Next
                GridView1.Columns.Clear()
                tempGrid.DataSource = ds.Tables(0)
                For Each Col In GridView1.Columns
                    Col.Caption = Col.FieldName
                    Select Case UCase(Col.ColumnType.Name)
                        Case "DATETIME"
                            Col.ColumnEdit = DateEdit1
                    End Select
                Next

                filterString = DTTemplate(0).EnqCondition
                ' The template's stored condition must contain "---" in the same criteria and text
                ' form that ShowQueryFilter writes.
                GridView1.ActiveFilterString = splitCriteriaString()(0)

                If boolPivotOrGrid Then
                    PivotGCResult.RetrieveFields(DevExpress.XtraPivotGrid.PivotArea.RowArea, True)
                    PivotGCResult.BestFitRowArea()
                    PivotGCResult.OptionsBehavior.HorizontalScrolling = DevExpress.XtraPivotGrid.PivotGridScrolling.Control
                Else
                    GCGridView.BestFitColumns()
                End If

                ' A layout is captured only when the template has none, so a saved layout is never
                ' overwritten here. RunWorkerCompleted later restores it from these bytes.
                If DTTemplate(0)("PivotGridLayout") Is DBNull.Value Then
                    Dim ms As New System.IO.MemoryStream
                    If boolPivotOrGrid Then
                        PivotGCResult.SaveLayoutToStream(ms)
                    Else
                        GCGridView.SaveLayoutToStream(ms)
                    End If

                    DTTemplate(0)("PivotGridLayout") = ms.ToArray
                End If
            End If
        Catch ex As Exception
            ' A SQL error about an unknown column means the template refers to fields that no
            ' longer match the source.
            If ex.Message.Contains("Invalid column name") Then
                MessageBox.Show( _
                    "Failed! One or more fields deleted or modified." & vbNewLine & _
                    "Please delete the related template and create a new template.", _
                    MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                    Throw
                End If
            End If
        End Try
    End Sub

End Class
