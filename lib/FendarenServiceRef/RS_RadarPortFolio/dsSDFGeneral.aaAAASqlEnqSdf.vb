' Stand-in for the aaAAASqlEnqSdf table of the typed dataset dsSDFGeneral (RS_RadarPortFolio service reference).
Namespace RS_RadarPortFolio
    Partial Public Class dsSDFGeneral

        ''' <summary>
        ''' Typed table of eight columns. All are String except KeyInDate, which is DateTime, and
        ''' PivotGridLayout, which is a byte array.
        ''' </summary>
        Public Class aaAAASqlEnqSdfDataTable
            Inherits FendarenDataTable(Of aaAAASqlEnqSdfRow)

            Public Sub New()
                ' The name/type pairs give eight columns. A column's name here must be the exact
                ' key used by the matching property of aaAAASqlEnqSdfRow, because the compiler
                ' checks none of these strings.
                MyBase.New("aaAAASqlEnqSdf", "Description", GetType(String), "EnqCondition", GetType(String), "EnqSelect", GetType(String), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "PivotGridLayout", GetType(Byte()), "qEnqScriptID", GetType(String), "StoreProcParams", GetType(String))
            End Sub

            Public Function NewaaAAASqlEnqSdfRow() As aaAAASqlEnqSdfRow
                ' Returns a detached row, so add it to Rows before it is part of the table. The
                ' cast fails if the base table does not build aaAAASqlEnqSdfRow instances.
                Return CType(NewRow(), aaAAASqlEnqSdfRow)
            End Function
        End Class

        ''' <summary>
        ''' Each of the eight columns has a typed property, and every getter goes through
        ''' GetValue(Of T) with the column name. A type argument that disagrees with the column type
        ''' is caught only at run time.
        ''' </summary>
        Public Class aaAAASqlEnqSdfRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Stores the value in the Description column through the row's name indexer, and the
            ''' setter does no checks of its own.
            ''' </summary>
            Public Property Description As String
                Get
                    Return GetValue(Of String)("Description")
                End Get
                Set(ByVal value As String)
                    Me("Description") = value
                End Set
            End Property

            Public Property EnqCondition As String
                Get
                    Return GetValue(Of String)("EnqCondition")
                End Get
                Set(ByVal value As String)
                    Me("EnqCondition") = value
                End Set
            End Property

            Public Property EnqSelect As String
                Get
                    Return GetValue(Of String)("EnqSelect")
                End Get
                Set(ByVal value As String)
                    Me("EnqSelect") = value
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
            ''' Date is Visual Basic's name for DateTime, so it matches the column type. As a value
            ''' type it cannot hold Nothing: a caller who assigns Nothing stores DateTime.MinValue.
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
            ''' Holds PivotGridLayout as raw bytes, which are not parsed or checked here. The column
            ''' type is Byte(), so the getter and setter use the same array type.
            ''' </summary>
            Public Property PivotGridLayout As Byte()
                Get
                    Return GetValue(Of Byte())("PivotGridLayout")
                End Get
                Set(ByVal value As Byte())
                    Me("PivotGridLayout") = value
                End Set
            End Property

            Public Property qEnqScriptID As String
                Get
                    Return GetValue(Of String)("qEnqScriptID")
                End Get
                Set(ByVal value As String)
                    Me("qEnqScriptID") = value
                End Set
            End Property

            Public Property StoreProcParams As String
                Get
                    Return GetValue(Of String)("StoreProcParams")
                End Get
                Set(ByVal value As String)
                    Me("StoreProcParams") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
