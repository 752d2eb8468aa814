' Stand-in for the _VetoFund table of the typed dataset dsSDFCompliance (RS_SDFCompliance service reference).
Namespace RS_SDFCompliance
    Partial Public Class dsSDFCompliance

        ''' <summary>
        ''' Typed table of five columns, with VF_Value as the only Int32; the row class exposes each
        ''' column by its name.
        ''' </summary>
        Public Class _VetoFundDataTable
            Inherits FendarenDataTable(Of _VetoFundRow)

            Public Sub New()
                ' In this list KeyInBy comes before KeyInDate, the reverse of most sibling tables.
                ' The properties use names, so the order only affects column position.
                MyBase.New("_VetoFund", "VF_FundCode", GetType(String), "VF_Value", GetType(Int32), "VF_Veto", GetType(String), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime))
            End Sub

            ''' <summary>
            ''' Returns a typed row not yet added to Rows; CType throws if NewRow gives another
            ''' class.
            ''' </summary>
            Public Function New_VetoFundRow() As _VetoFundRow
                Return CType(NewRow(), _VetoFundRow)
            End Function
        End Class

        Public Class _VetoFundRow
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
            ''' Assigning Nothing here stores DateTime.MinValue, because Date is a value type.
            ''' </summary>
            Public Property KeyInDate As Date
                Get
                    Return GetValue(Of Date)("KeyInDate")
                End Get
                Set(ByVal value As Date)
                    Me("KeyInDate") = value
                End Set
            End Property

            Public Property VF_FundCode As String
                Get
                    Return GetValue(Of String)("VF_FundCode")
                End Get
                Set(ByVal value As String)
                    Me("VF_FundCode") = value
                End Set
            End Property

            ''' <summary>
            ''' The Integer setter boxes the value into the Int32 column, so a VF_Value of Nothing
            ''' is stored as 0.
            ''' </summary>
            Public Property VF_Value As Integer
                Get
                    Return GetValue(Of Integer)("VF_Value")
                End Get
                Set(ByVal value As Integer)
                    Me("VF_Value") = value
                End Set
            End Property

            ''' <summary>
            ''' VF_Veto is a String column, separate from the Int32 VF_Value, and neither setter
            ''' checks the other.
            ''' </summary>
            Public Property VF_Veto As String
                Get
                    Return GetValue(Of String)("VF_Veto")
                End Get
                Set(ByVal value As String)
                    Me("VF_Veto") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
