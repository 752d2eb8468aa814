' Stand-in for the BoUTFProcessGrpSdf table of the typed dataset DsProUTFFo (RS_RadarUTF service reference).
Namespace RS_RadarUTF
    Partial Public Class DsProUTFFo

        Public Class BoUTFProcessGrpSdfDataTable
            Inherits FendarenDataTable(Of BoUTFProcessGrpSdfRow)

            Public Sub New()
                ' Four name/type pairs follow the table name. Int32 and DateTime are the same
                ' types as the Integer and Date used by the row properties, so each getter's type
                ' argument lines up with its column.
                MyBase.New("BoUTFProcessGrpSdf", "CurSeq", GetType(Int32), "Description", GetType(String), "ProcessDate", GetType(DateTime), "qCycle", GetType(Int32))
            End Sub

            Public Function NewBoUTFProcessGrpSdfRow() As BoUTFProcessGrpSdfRow
                ' The cast throws InvalidCastException if the base table's NewRow returns a row of
                ' another class.
                Return CType(NewRow(), BoUTFProcessGrpSdfRow)
            End Function
        End Class

        Public Class BoUTFProcessGrpSdfRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend means code outside this assembly creates rows only through
            ''' NewBoUTFProcessGrpSdfRow.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Integer is Int32, so a larger value such as the Long 3000000000 cannot reach this
            ''' column: converting it to Integer overflows before the setter runs. Assigning Nothing
            ''' passes 0.
            ''' </summary>
            Public Property CurSeq As Integer
                Get
                    Return GetValue(Of Integer)("CurSeq")
                End Get
                Set(ByVal value As Integer)
                    Me("CurSeq") = value
                End Set
            End Property

            Public Property Description As String
                Get
                    Return GetValue(Of String)("Description")
                End Get
                Set(ByVal value As String)
                    Me("Description") = value
                End Set
            End Property

            Public Property ProcessDate As Date
                Get
                    Return GetValue(Of Date)("ProcessDate")
                End Get
                Set(ByVal value As Date)
                    Me("ProcessDate") = value
                End Set
            End Property

            Public Property qCycle As Integer
                Get
                    Return GetValue(Of Integer)("qCycle")
                End Get
                Set(ByVal value As Integer)
                    Me("qCycle") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
