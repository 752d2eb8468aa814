' Writes a DataTable into an Excel worksheet through late-bound COM calls. WriteHeader puts the
' column names in a header row, sets each whole column's number format from its .NET type, and
' bolds the row. GetCharCol supplies the column letter for those ranges. ConvertDTToArray copies
' the row values, and releaseObject frees COM references.
Imports System.Runtime.InteropServices

Partial Public Class UcRPCashCapitalTrn
    Inherits DevExpress.XtraEditors.XtraUserControl

    Public Sub WriteHeader(ByVal v_Obj As Object, ByVal v_DT As DataTable, Optional ByVal v_iHeaderRow As Integer = 1, Optional ByVal v_iStartCol As Integer = 1)
        Dim i As Integer
        Dim v_sCol As String
        For i = 0 To v_DT.Columns.Count - 1
            v_Obj.Cells(v_iHeaderRow, v_iStartCol + i).Value = v_DT.Columns(i).ColumnName
            v_sCol = GetCharCol(v_iStartCol + i, v_Obj)
            ' The type is matched by its uppercased .NET name, so Decimal becomes "DECIMAL" and
            ' gets the money format; unlisted types such as String keep the default format.
            Select Case UCase(v_DT.Columns(i).DataType.Name)
                Case "DATETIME"
                    v_Obj.Range(v_sCol + ":" + v_sCol).NumberFormat = GetFormatString("DATE", 2)
                Case "DECIMAL", "DOUBLE"
                    v_Obj.Range(v_sCol + ":" + v_sCol).NumberFormat = GetFormatString("MONEY", 2)
                Case "FLOAT", "SINGLE"
                    v_Obj.Range(v_sCol + ":" + v_sCol).NumberFormat = GetFormatString("RATE", 2)
                Case "INT16", "INT32", "INTEGER"
                    v_Obj.Range(v_sCol + ":" + v_sCol).NumberFormat = GetFormatString("CUST", 0)
            End Select
        Next
        v_Obj.Range(v_iHeaderRow & ":" & v_iHeaderRow).EntireRow.Font.Bold = True
    End Sub

    Public Function GetCharCol(ByVal v_iCol As Integer, ByVal v_WorkSheet As Object) As String
        ' Column 3's address is "$C$1", which splits on "$" into "", "C", "1", so index 1 gives
        ' "C".
        GetCharCol = Split(v_WorkSheet.Cells(1, v_iCol).address.ToString, "$")(1)
    End Function

    Public Function ConvertDTToArray(ByVal v_DT As DataTable) As Object(,)
        ' VB bounds are upper indices, so the array is zero-based with one slot per row and
        ' column.
        Dim v_arrResult(v_DT.Rows.Count - 1, v_DT.Columns.Count - 1) As Object
        For i As Integer = 0 To v_DT.Rows.Count - 1
            For j As Integer = 0 To v_DT.Columns.Count - 1
                v_arrResult(i, j) = v_DT(i)(j)
            Next
        Next
        Return v_arrResult
    End Function

    Sub releaseObject(ByVal obj As Object)
        Try
            System.Runtime.InteropServices.Marshal.ReleaseComObject(obj)
            obj = Nothing
        Catch ex As Exception
            ' Any failure during release is swallowed.
            obj = Nothing
        Finally
            ' Runs whether or not the release succeeded.
            GC.Collect()
        End Try
    End Sub
End Class
