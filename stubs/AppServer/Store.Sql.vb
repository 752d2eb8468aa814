' Stand-in for the application server's database: the part of the store the SQL engine (SqlEngine) reads through.

Partial Public Module Store

    ''' <summary>The names of the store's tables.</summary>
    Public Function TableNames() As String()
        SyncLock s_Lock
            Return s_Data.Tables.Cast(Of DataTable).Select(Function(t) t.TableName).ToArray()
        End SyncLock
    End Function

    ''' <summary>Does the work holding the store's lock, so that the tables it reads and writes change as one.</summary>
    Public Function Locked(Of T)(ByVal work As Func(Of T)) As T
        SyncLock s_Lock
            Return work()
        End SyncLock
    End Function

End Module
