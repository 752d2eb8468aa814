' Stand-in for the _VetoStock table of the typed dataset dsSDFCompliance (RS_SDFCompliance service reference).
Namespace RS_SDFCompliance
    Partial Public Class dsSDFCompliance

        ''' <summary>
        ''' Typed table of five columns, three of them named with the VS_ prefix. VS_Value is Int32;
        ''' the rest are String or DateTime.
        ''' </summary>
        Public Class _VetoStockDataTable
            Inherits FendarenDataTable(Of _VetoStockRow)

            Public Sub New()
                ' Unlike the fund table, VS_Veto comes before VS_Value in this list. Column
                ' positions differ, but the properties, which work by name, behave the same.
                MyBase.New("_VetoStock", "VS_StockCode", GetType(String), "VS_Veto", GetType(String), "VS_Value", GetType(Int32), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime))
            End Sub

            ''' <summary>
            ''' Casts NewRow's result to the typed row; the row stays outside the table until it is
            ''' added.
            ''' </summary>
            Public Function New_VetoStockRow() As _VetoStockRow
                Return CType(NewRow(), _VetoStockRow)
            End Function
        End Class

        Public Class _VetoStockRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend constructor that takes the table's DataRowBuilder, so outside code creates
            ''' rows through the table.
            ''' </summary>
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

            Public Property VS_StockCode As String
                Get
                    Return GetValue(Of String)("VS_StockCode")
                End Get
                Set(ByVal value As String)
                    Me("VS_StockCode") = value
                End Set
            End Property

            ''' <summary>
            ''' VS_Value is Int32. A Long of 3,000,000,000 needs CInt to be assigned here, and CInt
            ''' would throw OverflowException.
            ''' </summary>
            Public Property VS_Value As Integer
                Get
                    Return GetValue(Of Integer)("VS_Value")
                End Get
                Set(ByVal value As Integer)
                    Me("VS_Value") = value
                End Set
            End Property

            ''' <summary>
            ''' The String setter stores the value as given, keeping case and spacing.
            ''' </summary>
            Public Property VS_Veto As String
                Get
                    Return GetValue(Of String)("VS_Veto")
                End Get
                Set(ByVal value As String)
                    Me("VS_Veto") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
