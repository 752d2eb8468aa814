Imports System.Reflection
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports DevExpress.XtraBars
Imports System.Data

Partial Module ModClientUtility

    Friend ReadOnly color_Key As Color = Color.PeachPuff
    Friend ReadOnly color_Req As Color = Color.LightGoldenrodYellow
    Friend ReadOnly color_Opt As Color = Color.Transparent
    Friend ReadOnly color_Lock As Color = Color.Gainsboro
    Friend ReadOnly color_Attention As Color = Color.Red

    Friend Sub BestFitColumns(ByRef lookUpEdit As LookUpEdit)
        If lookUpEdit.Properties.Columns.Count = 0 Then Exit Sub

        Dim columnsWidth As Integer = 0
        Dim bestWidth As Integer = 0
        Dim graph As Graphics = lookUpEdit.CreateGraphics()
        For columnIndex As Integer = 0 To lookUpEdit.Properties.Columns.Count - 1
            Dim column As LookUpColumnInfo = lookUpEdit.Properties.Columns(columnIndex)

            If column.Visible Then
                column.Caption = column.Caption & "00000"
                bestWidth = lookUpEdit.Properties.MeasureColumn(graph, column)
                column.Width = bestWidth
                columnsWidth += bestWidth
                column.Caption = Left(column.Caption, Len(column.Caption) - 5)
            End If
        Next
        graph.Dispose()
        ' The popup covers all visible columns plus a scroll bar and 4 pixels. For example,
        ' columns of 80 and 120 with a 17-pixel scroll bar give 221.
        lookUpEdit.Properties.PopupWidth = (columnsWidth + SystemInformation.VerticalScrollBarWidth + 4)
    End Sub

    Friend Function CheckNothing(ByVal v_cmb As Object, ByVal v_sDefaultValue As String) As String
        Dim sEditValue As String

        Try
            ' A missing EditValue member, a Nothing value or a value that cannot convert to String
            ' all fall through to the default.
            If IsNothing(v_cmb.EditValue) Then
                Throw New Exception("")
            Else
                sEditValue = v_cmb.EditValue
            End If
        Catch ex As Exception
            sEditValue = v_sDefaultValue
        End Try

        Return sEditValue
    End Function

    Friend Function QuickDTColumn(ByVal v_DT As DataTable, ByVal v_ColList As String) As DataTable

        Dim arrCols As String()
        Dim arrEach() As String

        arrCols = v_ColList.Split("|")

        Dim ColName As String
        Dim ColType As String

        Dim ColNameType As Type = Type.GetType("System.String")
        Dim ColDefs As DataColumn

        Dim sDefaultValue As String = ""
        Dim i As Integer

        For i = 0 To arrCols.Length - 1
            ' Each entry is "Name,Type,Default". A missing or unknown type gives a String column.
            ' A comma inside the default cuts it short.
            arrEach = arrCols(i).Split(",")
            ColName = arrEach(0)
            ColType = "STRING"
            If arrEach.Length >= 2 Then ColType = arrEach(1)
            sDefaultValue = ""
            If arrEach.Length >= 3 Then sDefaultValue = arrEach(2)

            Select Case UCase(ColType)
                Case "INTEGER"
                    ColNameType = Type.GetType("System.Int32")
                    ' CType only checks that the text parses. The result goes back into a String,
                    ' so "007" becomes "7", and text that does not parse throws.
                    If sDefaultValue <> "" Then sDefaultValue = CType(sDefaultValue, Integer)

                Case "DOUBLE"
                    ColNameType = Type.GetType("System.Double")
                    If sDefaultValue <> "" Then sDefaultValue = CType(sDefaultValue, Double)

                Case "DECIMAL"
                    ColNameType = Type.GetType("System.Decimal")
                    If sDefaultValue <> "" Then sDefaultValue = CType(sDefaultValue, Decimal)

                Case "DATE"
                    ColNameType = Type.GetType("System.DateTime")
                    If sDefaultValue <> "" Then sDefaultValue = CType(sDefaultValue, Date)

                Case "SHORT"
                    ColNameType = Type.GetType("System.Int16")
                    If sDefaultValue <> "" Then sDefaultValue = CType(sDefaultValue, Int16)

                Case "BOOLEAN"
                    ColNameType = Type.GetType("System.Boolean")
                    If sDefaultValue <> "" Then sDefaultValue = CType(sDefaultValue, Boolean)

                Case Else
                    ColNameType = Type.GetType("System.String")
                    sDefaultValue = sDefaultValue
            End Select

            ColDefs = New DataColumn(ColName, ColNameType)
            ' An empty default leaves DefaultValue unset.
            If sDefaultValue <> "" Then ColDefs.DefaultValue = sDefaultValue
            v_DT.Columns.Add(ColDefs)
        Next

        ' This is the same table that was passed in, with the columns added.
        QuickDTColumn = v_DT
    End Function

    Friend Sub SetCMB(ByVal v_ObjCMB As Object, ByVal v_DT As DataTable, ByVal v_sCol As String, ByVal v_sColName As String, ByVal v_sWidth As String, Optional ByVal o_iValMemberCol As Integer = 0, Optional ByVal o_iDispMemberCol As Integer = 1)
        Try
            Dim arrCol As String()
            Dim arrColName As String()
            Dim arrColWidth As String()

            arrCol = v_sCol.Split("|")
            arrColName = v_sColName.Split("|")
            arrColWidth = v_sWidth.Split("|")

            With v_ObjCMB.Properties
                If .Columns.Count > 0 Then .Columns.Clear()

                Dim i As Integer
                ' The three pipe lists pair up by index, and the count comes from the caption
                ' list. A shorter field or width list throws and reaches the outer handler.
                For i = 0 To arrColName.Length - 1
                    ' Only the text before "=" is kept as the field name.
                    If arrCol(i).Contains("=") Then arrCol(i) = Left(arrCol(i), InStr(arrCol(i), "=") - 1)
                    .Columns.Add(New LookUpColumnInfo(arrCol(i), CType(arrColWidth(i), Integer), arrColName(i)))
                Next i

                ' The member indexes point into the field list.
                .ValueMember = arrCol(o_iValMemberCol)
                .DisplayMember = arrCol(o_iDispMemberCol)
                .DataSource = v_DT
            End With

            Try
                BestFitColumns(v_ObjCMB)
                v_ObjCMB.EditValue = Nothing
            Catch ex As Exception

            End Try


        Catch ex As Exception
            ' The exception is rethrown only when HandleException returns True.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    ''' <summary>
    ''' Fills a look-up editor (or a grid's look-up item) with the code table v_sTable names
    ''' ("FUNDSDF", "CURRENCYSDF" ...), read from the application server. v_sKey is the text typed
    ''' in the editor (a LIKE pattern, "%%" for all), ov_sCriteria the filter the code table takes
    ''' (a condition, or the parent value of a child table such as the country of STATESDF),
    ''' ov_sCol the fields to read, and ov_sColName and ov_sWidth the captions and widths of the
    ''' columns shown, as SetCMB takes them.
    ''' </summary>
    Friend Sub QuickCMBLoad(ByVal v_sTable As String, ByVal v_ObjCMB As Object, Optional ByVal v_sKey As String = Nothing, Optional ByVal ov_sCriteria As String = Nothing, Optional ByVal ov_sCol As String = Nothing, Optional ByVal ov_sColName As String = Nothing, Optional ByVal ov_sWidth As String = Nothing, Optional ByVal o_iValMemberCol As Integer = 0, Optional ByVal o_iDispMemberCol As Integer = 0)
        Try
            Dim DS As DataSet = FendarenServiceRef.FendarenServices.UtilityService.QuickCMB(v_sTable, v_sKey, ov_sCriteria, ov_sCol)
            Dim DTCol As DataTable = DS.Tables("QuickCMBColumn")
            Dim arrCol As New List(Of String)
            Dim arrColName As New List(Of String)
            Dim i As Integer

            ' Without a field list the code table's own shown columns are used. A field the code
            ' table has no caption for is captioned with its name.
            If ov_sCol = Nothing Then
                For i = 0 To DTCol.Rows.Count - 1
                    arrCol.Add(DTCol.Rows(i)("FieldName").ToString)
                Next
            Else
                arrCol.AddRange(ov_sCol.Split("|"))
            End If

            If ov_sColName = Nothing Then
                For Each sCol As String In arrCol
                    Dim drCaption() As DataRow = DTCol.Select("FieldName = '" & Replace(sCol, "'", "''") & "'")
                    If drCaption.Length > 0 Then
                        arrColName.Add(drCaption(0)("Caption").ToString)
                    Else
                        arrColName.Add(sCol)
                    End If
                Next
            Else
                arrColName.AddRange(ov_sColName.Split("|"))
            End If

            ' Each shown column is 100 wide unless the caller gives the widths; BestFitColumns
            ' then fits them to their captions.
            If ov_sWidth = Nothing Then ov_sWidth = String.Join("|", Enumerable.Repeat("100", arrColName.Count))

            If TypeOf v_ObjCMB Is DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit Then
                ' A grid's in-place look-up holds its columns and list itself; the fields are read
                ' as SetCMB reads them.
                Dim RepLookUp As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = v_ObjCMB
                Dim arrWidth As String() = ov_sWidth.Split("|")
                Dim arrField As String() = arrCol.Select(Function(sCol) sCol.Split("=")(0)).ToArray
                RepLookUp.Columns.Clear()
                For i = 0 To arrColName.Count - 1
                    RepLookUp.Columns.Add(New LookUpColumnInfo(arrField(i), CType(arrWidth(i), Integer), arrColName(i)))
                Next i
                RepLookUp.ValueMember = arrField(o_iValMemberCol)
                RepLookUp.DisplayMember = arrField(o_iDispMemberCol)
                RepLookUp.DataSource = DS.Tables("QuickCMB")
            Else
                ' The list is bound as the service's look-up table, whose rows the screens read by
                ' index from the editor's data source (DataSource(ItemIndex)("qCPCode")).
                Dim DTList As New FendarenServiceRef.RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
                For Each DCSource As DataColumn In DS.Tables("QuickCMB").Columns
                    DTList.Columns.Add(DCSource.ColumnName, DCSource.DataType)
                Next
                For Each DRSource As DataRow In DS.Tables("QuickCMB").Rows
                    DTList.Rows.Add(DRSource.ItemArray)
                Next
                SetCMB(v_ObjCMB, DTList, String.Join("|", arrCol), String.Join("|", arrColName), ov_sWidth, o_iValMemberCol, o_iDispMemberCol)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Gives the text of the current language that a stored title or name stands for: the string
    ''' property of MYLanguage with that name, in any case. Text that names none is returned as it is.
    ''' </summary>
    Friend Function ConvertDataLanguage(ByVal v_sText As String) As String
        If v_sText = Nothing Then Return v_sText

        Dim oProp As PropertyInfo = MYLanguage.GetType().GetProperty(v_sText.Trim, BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.Static Or BindingFlags.IgnoreCase)
        If oProp IsNot Nothing AndAlso oProp.PropertyType Is GetType(String) AndAlso oProp.GetIndexParameters().Length = 0 Then
            Return CStr(oProp.GetValue(MYLanguage, Nothing))
        End If

        Dim oField As FieldInfo = MYLanguage.GetType().GetField(v_sText.Trim, BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.Static Or BindingFlags.IgnoreCase)
        If oField IsNot Nothing AndAlso oField.FieldType Is GetType(String) Then
            Return CStr(oField.GetValue(MYLanguage))
        End If

        Return v_sText
    End Function

    ''' <summary>
    ''' Shows a query result in the grid; the grid builds its columns from the table.
    ''' </summary>
    Friend Sub LoadGCResult(ByVal v_DT As DataTable, ByVal v_GC As GridControl)
        v_GC.DataSource = v_DT
    End Sub

End Module
