' Stand-in for the _Limit_TenorLimitSdf table of the typed dataset dsSDFCompliance (RS_SDFCompliance service reference).
Namespace RS_SDFCompliance
    Partial Public Class dsSDFCompliance

        ''' <summary>
        ''' Typed table of six columns. Tenor is the only Int32 column; the rest are String, Boolean
        ''' and DateTime.
        ''' </summary>
        Public Class _Limit_TenorLimitSdfDataTable
            Inherits FendarenDataTable(Of _Limit_TenorLimitSdfRow)

            Public Sub New()
                ' Column order is set by these name/type pairs alone; the alphabetical order of
                ' the properties below has no effect on it.
                MyBase.New("_Limit_TenorLimitSdf", "qProductType", GetType(String), "Tenor", GetType(Int32), "ActiveFlag", GetType(Boolean), "KeyInDate", GetType(DateTime), "KeyInBy", GetType(String), "qFundCode", GetType(String))
            End Sub

            ''' <summary>
            ''' Hands back a new typed row that is not yet part of Rows; add it after filling its
            ''' properties.
            ''' </summary>
            Public Function New_Limit_TenorLimitSdfRow() As _Limit_TenorLimitSdfRow
                Return CType(NewRow(), _Limit_TenorLimitSdfRow)
            End Function
        End Class

        Public Class _Limit_TenorLimitSdfRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend access and a DataRowBuilder parameter mean rows are made through this table's
            ''' factory, not by callers directly.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property ActiveFlag As Boolean
                Get
                    Return GetValue(Of Boolean)("ActiveFlag")
                End Get
                Set(ByVal value As Boolean)
                    Me("ActiveFlag") = value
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

            Public Property KeyInDate As Date
                Get
                    Return GetValue(Of Date)("KeyInDate")
                End Get
                Set(ByVal value As Date)
                    Me("KeyInDate") = value
                End Set
            End Property

            ''' <summary>
            ''' Tenor is Int32. Narrowing a Long or Decimal with CInt throws OverflowException past
            ''' 2,147,483,647, and CInt rounds halves to even, so 2.5 becomes 2.
            ''' </summary>
            Public Property Tenor As Integer
                Get
                    Return GetValue(Of Integer)("Tenor")
                End Get
                Set(ByVal value As Integer)
                    Me("Tenor") = value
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
            ''' qProductType is declared first among the constructor's columns but listed last here;
            ''' access is by name, so the different order has no effect.
            ''' </summary>
            Public Property qProductType As String
                Get
                    Return GetValue(Of String)("qProductType")
                End Get
                Set(ByVal value As String)
                    Me("qProductType") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
