' Stand-in for the application server's checks of uploaded batches (cash placements, AML/TOMS transactions): looks the codes up in the store.
''' <summary>
''' CheckBatch: each row of an uploaded batch gets in its msg column the codes it names that the
''' store lacks ("" when every code is found). The checks are triples: the batch's column, the
''' store table and its key column.
''' </summary>
Public Module AssetsStore

    Public Sub CheckBatch(ByVal batch As DataTable, ByVal ParamArray checks() As String)
        If batch Is Nothing OrElse Not batch.Columns.Contains("msg") Then Return
        For Each row As DataRow In batch.Rows
            Dim missing As New List(Of String)
            For i As Integer = 0 To checks.Length - 3 Step 3
                If Not batch.Columns.Contains(checks(i)) Then Continue For
                Dim value As String = If(Text(row(checks(i))), "").Trim()
                If value <> "" AndAlso Rows(New DataTable(checks(i + 1)), checks(i + 2), value).Rows.Count = 0 Then
                    missing.Add(checks(i) & " " & value & " not found")
                End If
            Next
            row("msg") = String.Join("; ", missing)
        Next
    End Sub

End Module
