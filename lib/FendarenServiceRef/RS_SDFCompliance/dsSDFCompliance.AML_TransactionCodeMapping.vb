' Stand-in for the AML_TransactionCodeMapping table of the typed dataset dsSDFCompliance (RS_SDFCompliance service reference).
Namespace RS_SDFCompliance
    Partial Public Class dsSDFCompliance

        ''' <summary>
        ''' Typed table of code mapping rows, with no key set in its constructor.
        ''' </summary>
        Public Class AML_TransactionCodeMappingDataTable
            Inherits FendarenDataTable(Of AML_TransactionCodeMappingRow)

            Public Sub New()
                ' Five columns as name/type pairs: qTrnCode first and qExtCode last, both String,
                ' with KeyInDate the only DateTime.
                MyBase.New("AML_TransactionCodeMapping", "qTrnCode", GetType(String), "SourceType", GetType(String), "KeyInDate", GetType(DateTime), "KeyInBy", GetType(String), "qExtCode", GetType(String))
            End Sub

            Public Function NewAML_TransactionCodeMappingRow() As AML_TransactionCodeMappingRow
                Return CType(NewRow(), AML_TransactionCodeMappingRow)
            End Function
        End Class

        ''' <summary>
        ''' Accessors read with GetValue(Of T) and write through the row indexer; the table offers
        ''' no lookup method from one code to the other.
        ''' </summary>
        Public Class AML_TransactionCodeMappingRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property KeyInBy As String
                Get
                    Return GetValue(Of String)("KeyInBy")
                End Get
                Set(ByVal value As String)
                    Me("KeyInBy") = value
                End Set
            End Property

            Public Property KeyInDate As Date
                Get
                    Return GetValue(Of Date)("KeyInDate")
                End Get
                Set(ByVal value As Date)
                    Me("KeyInDate") = value
                End Set
            End Property

            ''' <summary>
            ''' SourceType uses the same literal as the client status table's column of that name.
            ''' </summary>
            Public Property SourceType As String
                Get
                    Return GetValue(Of String)("SourceType")
                End Get
                Set(ByVal value As String)
                    Me("SourceType") = value
                End Set
            End Property

            ''' <summary>
            ''' qExtCode and qTrnCode are independent columns; the row does not check that either is
            ''' set or that a pair is unique.
            ''' </summary>
            Public Property qExtCode As String
                Get
                    Return GetValue(Of String)("qExtCode")
                End Get
                Set(ByVal value As String)
                    Me("qExtCode") = value
                End Set
            End Property

            ''' <summary>
            ''' qTrnCode is the first column declared, though its property comes last here.
            ''' </summary>
            Public Property qTrnCode As String
                Get
                    Return GetValue(Of String)("qTrnCode")
                End Get
                Set(ByVal value As String)
                    Me("qTrnCode") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
