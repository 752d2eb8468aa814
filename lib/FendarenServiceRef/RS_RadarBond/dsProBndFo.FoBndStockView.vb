' Stand-in for the FoBndStockView table of the typed dataset dsProBndFo (RS_RadarBond service reference).
Namespace RS_RadarBond
    Partial Public Class dsProBndFo

        ''' <summary>
        ''' Typed table whose columns are fixed once in its constructor. Rows from this table are
        ''' read and written through the FoBndStockViewRow properties, which look each column up by
        ''' the same name strings.
        ''' </summary>
        Public Class FoBndStockViewDataTable
            Inherits FendarenDataTable(Of FoBndStockViewRow)

            Public Sub New()
                ' The arguments are the table name and then ten column name/type pairs, 21 values
                ' in all. Adding a column means adding both its name and its type in that order,
                ' and any property that reads it must use exactly that name. AccInt and PVBP are
                ' declared as strings, ExchgRateSF as Double, and the other numeric columns as
                ' Decimal.
                MyBase.New("FoBndStockView", "AccInt", GetType(String), "Cost", GetType(Decimal), "ExchgRateSF", GetType(Double), "FaceValue", GetType(Decimal), "MaturityDate", GetType(DateTime), "Price", GetType(Decimal), "PVBP", GetType(String), "qFundCode", GetType(String), "Tenor", GetType(Decimal), "Yield", GetType(Decimal))
            End Sub

            ''' <summary>
            ''' NewRow returns a detached row that is not in Rows until it is added. The cast throws
            ''' InvalidCastException unless the base table builds FoBndStockViewRow instances.
            ''' </summary>
            Public Function NewFoBndStockViewRow() As FoBndStockViewRow
                Return CType(NewRow(), FoBndStockViewRow)
            End Function
        End Class

        Public Class FoBndStockViewRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend, and only the DataRow machinery supplies a DataRowBuilder, so outside code
            ''' gets rows from NewFoBndStockViewRow rather than New.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property AccInt As String
                Get
                    Return GetValue(Of String)("AccInt")
                End Get
                Set(ByVal value As String)
                    ' The DataRow indexer raises the column change events. On a row already in the
                    ' table, the write marks it Modified.
                    Me("AccInt") = value
                End Set
            End Property

            Public Property Cost As Decimal
                Get
                    Return GetValue(Of Decimal)("Cost")
                End Get
                Set(ByVal value As Decimal)
                    Me("Cost") = value
                End Set
            End Property

            Public Property ExchgRateSF As Double
                Get
                    ' ExchgRateSF is Double here, but FoCshPositionTrn declares a column of the
                    ' same name as Decimal, so copying between the two needs an explicit
                    ' conversion.
                    Return GetValue(Of Double)("ExchgRateSF")
                End Get
                Set(ByVal value As Double)
                    Me("ExchgRateSF") = value
                End Set
            End Property

            Public Property FaceValue As Decimal
                Get
                    Return GetValue(Of Decimal)("FaceValue")
                End Get
                Set(ByVal value As Decimal)
                    Me("FaceValue") = value
                End Set
            End Property

            Public Property MaturityDate As Date
                Get
                    Return GetValue(Of Date)("MaturityDate")
                End Get
                Set(ByVal value As Date)
                    Me("MaturityDate") = value
                End Set
            End Property

            Public Property Price As Decimal
                Get
                    Return GetValue(Of Decimal)("Price")
                End Get
                Set(ByVal value As Decimal)
                    Me("Price") = value
                End Set
            End Property

            Public Property PVBP As String
                Get
                    ' PVBP comes back as text, so any numeric use has to parse it first.
                    Return GetValue(Of String)("PVBP")
                End Get
                Set(ByVal value As String)
                    Me("PVBP") = value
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

            ''' <summary>
            ''' Tenor is Decimal in this table but Int32 in FoCshPositionTrn, so a value such as 2.5
            ''' cannot move across unchanged.
            ''' </summary>
            Public Property Tenor As Decimal
                Get
                    Return GetValue(Of Decimal)("Tenor")
                End Get
                Set(ByVal value As Decimal)
                    Me("Tenor") = value
                End Set
            End Property

            Public Property Yield As Decimal
                Get
                    Return GetValue(Of Decimal)("Yield")
                End Get
                Set(ByVal value As Decimal)
                    Me("Yield") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
