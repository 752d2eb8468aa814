' Stand-in for the aaAAASectorKLSESdf table of the typed dataset dsSDFCommon (RS_SDFCommon service reference).
Namespace RS_SDFCommon
    Partial Public Class dsSDFCommon

        Public Class aaAAASectorKLSESdfDataTable
            Inherits FendarenDataTable(Of aaAAASectorKLSESdfRow)

            Public Sub New()
                ' Five columns, in this order: KeyInBy, KeyInDate, qKLSESector, SectorName,
                ' TTrade. The first four get typed properties below, while TTrade is read and
                ' written by name, e.g. row("TTrade").
                MyBase.New("aaAAASectorKLSESdf", "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "qKLSESector", GetType(String), "SectorName", GetType(String), "TTrade", GetType(String))
            End Sub

            Public Function NewaaAAASectorKLSESdfRow() As aaAAASectorKLSESdfRow
                ' The new row stays detached until it is added to Rows. CType fails with
                ' InvalidCastException unless NewRow built an aaAAASectorKLSESdfRow.
                Return CType(NewRow(), aaAAASectorKLSESdfRow)
            End Function
        End Class

        Public Class aaAAASectorKLSESdfRow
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

            ''' <summary>
            ''' The schema says DateTime and the property says Date, which are one type, so values
            ''' pass through the getter and setter without conversion.
            ''' </summary>
            Public Property KeyInDate As Date
                Get
                    Return GetValue(Of Date)("KeyInDate")
                End Get
                Set(ByVal value As Date)
                    Me("KeyInDate") = value
                End Set
            End Property

            ''' <summary>
            ''' The property name and the indexer key are the same literal. Renaming the column in
            ''' the constructor without changing both strings here breaks the lookup.
            ''' </summary>
            Public Property qKLSESector As String
                Get
                    Return GetValue(Of String)("qKLSESector")
                End Get
                Set(ByVal value As String)
                    Me("qKLSESector") = value
                End Set
            End Property

            Public Property SectorName As String
                Get
                    Return GetValue(Of String)("SectorName")
                End Get
                Set(ByVal value As String)
                    Me("SectorName") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
