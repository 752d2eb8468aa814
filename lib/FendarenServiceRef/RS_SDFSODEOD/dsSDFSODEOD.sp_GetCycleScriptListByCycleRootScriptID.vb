' Stand-in for the sp_GetCycleScriptListByCycleRootScriptID table of the typed dataset dsSDFSODEOD (RS_SDFSODEOD service reference).
Namespace RS_SDFSODEOD
    Partial Public Class dsSDFSODEOD

        Public Class sp_GetCycleScriptListByCycleRootScriptIDDataTable
            Inherits FendarenDataTable(Of sp_GetCycleScriptListByCycleRootScriptIDRow)

            Public Sub New()
                ' Table name first, then column name/type pairs: SequenceNo as Int32, ScriptDesc
                ' and qScriptID as String.
                MyBase.New("sp_GetCycleScriptListByCycleRootScriptID", "SequenceNo", GetType(Int32), "ScriptDesc", GetType(String), "qScriptID", GetType(String))
            End Sub

            Public Function Newsp_GetCycleScriptListByCycleRootScriptIDRow() As sp_GetCycleScriptListByCycleRootScriptIDRow
                ' NewRow returns a detached row, and CType throws InvalidCastException unless the
                ' base builds rows of this type; the row joins the table only once it is added to
                ' Rows.
                Return CType(NewRow(), sp_GetCycleScriptListByCycleRootScriptIDRow)
            End Function
        End Class

        Public Class sp_GetCycleScriptListByCycleRootScriptIDRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' This constructor is Friend because only the table's row-building path can supply a
            ''' DataRowBuilder.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' ScriptDesc and qScriptID have no property here and must be read through the row
            ''' indexer by column name.
            ''' </summary>
            Public Property SequenceNo As Integer
                Get
                    Return GetValue(Of Integer)("SequenceNo")
                End Get
                Set(ByVal value As Integer)
                    Me("SequenceNo") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
