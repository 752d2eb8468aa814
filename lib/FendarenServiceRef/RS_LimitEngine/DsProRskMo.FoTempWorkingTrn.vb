' Stand-in for the FoTempWorkingTrn table of the typed dataset DsProRskMo (RS_LimitEngine service reference).
Namespace RS_LimitEngine
    Partial Public Class DsProRskMo

        ''' <summary>
        ''' A ten-column table in which every column has a matching typed property on
        ''' FoTempWorkingTrnRow; qTempTrnID is passed to SetPrimaryKey.
        ''' </summary>
        Public Class FoTempWorkingTrnDataTable
            Inherits FendarenDataTable(Of FoTempWorkingTrnRow)

            Public Sub New()
                ' OrderCost, NetProceed and ExchgRateSF are the three Decimal columns, and the
                ' other seven are String. Each name is followed by its type, in pairs.
                MyBase.New("FoTempWorkingTrn", "qTempTrnID", GetType(String), "qSectionID", GetType(String), "qProductType", GetType(String), "qFundCode", GetType(String), "qStockCode", GetType(String), "qTrnCode", GetType(String), "OrderCost", GetType(Decimal), "NetProceed", GetType(Decimal), "ExchgRateSF", GetType(Decimal), "KeyInBy", GetType(String))
                ' VB requires MyBase.New to be the constructor's first statement, so the column
                ' list is supplied before this call. The string matches the first column declared
                ' above.
                SetPrimaryKey("qTempTrnID")
            End Sub

            Public Function NewFoTempWorkingTrnRow() As FoTempWorkingTrnRow
                ' CType throws InvalidCastException unless the base table builds
                ' FoTempWorkingTrnRow instances.
                Return CType(NewRow(), FoTempWorkingTrnRow)
            End Function
        End Class

        ''' <summary>
        ''' Each of its ten properties reads with GetValue(Of T) and writes through the default
        ''' indexer, using the column name as a literal.
        ''' </summary>
        Public Class FoTempWorkingTrnRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend keeps rows from being constructed outside this assembly;
            ''' NewFoTempWorkingTrnRow is the public factory.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property qTempTrnID As String
                Get
                    ' This literal must equal the column string given to MyBase.New and to
                    ' SetPrimaryKey; renaming the column means changing all three places.
                    Return GetValue(Of String)("qTempTrnID")
                End Get
                Set(ByVal value As String)
                    Me("qTempTrnID") = value
                End Set
            End Property

            Public Property qSectionID As String
                Get
                    Return GetValue(Of String)("qSectionID")
                End Get
                Set(ByVal value As String)
                    Me("qSectionID") = value
                End Set
            End Property

            Public Property qProductType As String
                Get
                    Return GetValue(Of String)("qProductType")
                End Get
                Set(ByVal value As String)
                    Me("qProductType") = value
                End Set
            End Property

            Public Property qFundCode As String
                Get
                    Return GetValue(Of String)("qFundCode")
                End Get
                Set(ByVal value As String)
                    Me("qFundCode") = value
                End Set
            End Property

            Public Property qStockCode As String
                Get
                    Return GetValue(Of String)("qStockCode")
                End Get
                Set(ByVal value As String)
                    Me("qStockCode") = value
                End Set
            End Property

            Public Property qTrnCode As String
                Get
                    Return GetValue(Of String)("qTrnCode")
                End Get
                Set(ByVal value As String)
                    Me("qTrnCode") = value
                End Set
            End Property

            Public Property OrderCost As Decimal
                Get
                    ' Decimal, matching the GetType(Decimal) given for OrderCost in the table
                    ' constructor.
                    Return GetValue(Of Decimal)("OrderCost")
                End Get
                Set(ByVal value As Decimal)
                    Me("OrderCost") = value
                End Set
            End Property

            Public Property NetProceed As Decimal
                Get
                    Return GetValue(Of Decimal)("NetProceed")
                End Get
                Set(ByVal value As Decimal)
                    Me("NetProceed") = value
                End Set
            End Property

            ''' <summary>
            ''' Decimal like OrderCost and NetProceed, so values move between these three properties
            ''' without conversion.
            ''' </summary>
            Public Property ExchgRateSF As Decimal
                Get
                    Return GetValue(Of Decimal)("ExchgRateSF")
                End Get
                Set(ByVal value As Decimal)
                    Me("ExchgRateSF") = value
                End Set
            End Property

            ''' <summary>
            ''' KeyInBy is the last column declared and is read as String.
            ''' </summary>
            Public Property KeyInBy As String
                Get
                    Return GetValue(Of String)("KeyInBy")
                End Get
                Set(ByVal value As String)
                    Me("KeyInBy") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
