''' <summary>Base of the typed rows of the service references: typed reading of a column.</summary>
Public MustInherit Class FendarenDataRow
    Inherits DataRow

    Protected Sub New(ByVal builder As DataRowBuilder)
        MyBase.New(builder)
    End Sub

    ''' <summary>The column's value; a null value throws as a typed row does.</summary>
    Protected Function GetValue(Of T)(ByVal column As String) As T
        Dim value As Object = Me(column)
        If IsDBNull(value) Then
            Throw New StrongTypingException("The value for column '" & column & "' in table '" & Me.Table.TableName & "' is DBNull.")
        End If
        Return CType(value, T)
    End Function

End Class
