' Stand-in for the BoUTFProcessSequenceSdf table of the typed dataset DsProUTFFo (RS_RadarUTF service reference).
Namespace RS_RadarUTF
    Partial Public Class DsProUTFFo

        Public Class BoUTFProcessSequenceSdfDataTable
            Inherits FendarenDataTable(Of BoUTFProcessSequenceSdfRow)

            Public Sub New()
                ' Six name/type pairs follow the table name. Sequence is the only Int32 column and
                ' KeyInDate the only DateTime one, matching the Integer and Date properties below.
                MyBase.New("BoUTFProcessSequenceSdf", "Description", GetType(String), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "qScriptID", GetType(String), "RootScript", GetType(String), "Sequence", GetType(Int32))
            End Sub

            Public Function NewBoUTFProcessSequenceSdfRow() As BoUTFProcessSequenceSdfRow
                ' Casts the result of the base NewRow. An InvalidCastException here means the base
                ' built a row of another class.
                Return CType(NewRow(), BoUTFProcessSequenceSdfRow)
            End Function
        End Class

        Public Class BoUTFProcessSequenceSdfRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend limits direct construction to this assembly, so callers elsewhere go through
            ''' NewBoUTFProcessSequenceSdfRow.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Each property pairs a getter through GetValue with a setter through the row's name
            ''' indexer, both keyed by the same literal. Renaming a column means changing both
            ''' literals and the matching pair in the table constructor.
            ''' </summary>
            Public Property Description As String
                Get
                    Return GetValue(Of String)("Description")
                End Get
                Set(ByVal value As String)
                    Me("Description") = value
                End Set
            End Property

            Public Property KeyInBy As String
                Get
                    Return GetValue(Of String)("KeyInBy")
                End Get
                Set(ByVal value As String)
                    Me("KeyInBy") = value
                End Set
            End Property

            ''' <summary>
            ''' Assigning Nothing to this Date property passes #1/1/0001#, not an empty value,
            ''' because Date is a value type.
            ''' </summary>
            Public Property KeyInDate As Date
                Get
                    Return GetValue(Of Date)("KeyInDate")
                End Get
                Set(ByVal value As Date)
                    Me("KeyInDate") = value
                End Set
            End Property

            Public Property qScriptID As String
                Get
                    Return GetValue(Of String)("qScriptID")
                End Get
                Set(ByVal value As String)
                    Me("qScriptID") = value
                End Set
            End Property

            Public Property RootScript As String
                Get
                    Return GetValue(Of String)("RootScript")
                End Get
                Set(ByVal value As String)
                    Me("RootScript") = value
                End Set
            End Property

            ''' <summary>
            ''' Integer is a value type too, so assigning Nothing here passes 0.
            ''' </summary>
            Public Property Sequence As Integer
                Get
                    Return GetValue(Of Integer)("Sequence")
                End Get
                Set(ByVal value As Integer)
                    Me("Sequence") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
